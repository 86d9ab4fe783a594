' Connects the invoice form's grid of text boxes to row-indexed arrays when the form loads, then
' sizes and places the form and its panels. Each time the form becomes visible, it refreshes the
' fonts, captions and invoice contents. Load fills partbox, costbox, taxbox, sellbox and Qtybox so
' each grid row can be reached by number, and fills hotbut and colorbut. It then loads the hot
' keys, sets loadSubDone and calls the visibility handler itself. The visibility handler does
' nothing while loadSubDone is 0, so fillInvoiceBoxs and editBut_Click can only run after every
' array slot has been assigned.
Imports System.IO.Path
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.Windows.Forms

Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Imports C1.Win.C1Spell

Imports systm_letter
Imports syreports

Imports C1.C1Excel
Imports RareFind.DigitalDocumentCreation
Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declared WithEvents, so Sub procedures in this class can attach to these controls' events
    ''' with Handles clauses.
    ''' </summary>
    Friend WithEvents c1Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C0Ck As System.Windows.Forms.RadioButton
    Friend WithEvents colorLable As System.Windows.Forms.Label


    ''' <summary>
    ''' Builds the row arrays from a fixed numbering: row n uses TextBox n for the part, n+80 for
    ''' cost, n+160 for tax, n+240 for sell and n+320 for quantity. For example, row 3 is TextBox3,
    ''' TextBox83, TextBox163, TextBox243 and TextBox323. Slot 0 of each array is never assigned
    ''' here, so loops over these arrays must run from 1 to 80.
    ''' </summary>
    Private Sub InvTopForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        partbox(1) = TextBox1
        costbox(1) = TextBox81
        taxbox(1) = TextBox161
        sellbox(1) = TextBox241
        Qtybox(1) = TextBox321
        partbox(2) = TextBox2
        costbox(2) = TextBox82
        taxbox(2) = TextBox162
        sellbox(2) = TextBox242
        Qtybox(2) = TextBox322
        partbox(3) = TextBox3
        costbox(3) = TextBox83
        taxbox(3) = TextBox163
        sellbox(3) = TextBox243
        Qtybox(3) = TextBox323
        partbox(4) = TextBox4
        costbox(4) = TextBox84
        taxbox(4) = TextBox164
        sellbox(4) = TextBox244
        Qtybox(4) = TextBox324
        partbox(5) = TextBox5
        costbox(5) = TextBox85
        taxbox(5) = TextBox165
        sellbox(5) = TextBox245
        Qtybox(5) = TextBox325
        partbox(6) = TextBox6
        costbox(6) = TextBox86
        taxbox(6) = TextBox166
        sellbox(6) = TextBox246
        Qtybox(6) = TextBox326
        partbox(7) = TextBox7
        costbox(7) = TextBox87
        taxbox(7) = TextBox167
        sellbox(7) = TextBox247
        Qtybox(7) = TextBox327
        partbox(8) = TextBox8
        costbox(8) = TextBox88
        taxbox(8) = TextBox168
        sellbox(8) = TextBox248
        Qtybox(8) = TextBox328
        partbox(9) = TextBox9
        costbox(9) = TextBox89
        taxbox(9) = TextBox169
        sellbox(9) = TextBox249
        Qtybox(9) = TextBox329
        partbox(10) = TextBox10
        costbox(10) = TextBox90
        taxbox(10) = TextBox170
        sellbox(10) = TextBox250
        Qtybox(10) = TextBox330
        partbox(11) = TextBox11
        costbox(11) = TextBox91
        taxbox(11) = TextBox171
        sellbox(11) = TextBox251
        Qtybox(11) = TextBox331
        partbox(12) = TextBox12
        costbox(12) = TextBox92
        taxbox(12) = TextBox172
        sellbox(12) = TextBox252
        Qtybox(12) = TextBox332
        partbox(13) = TextBox13
        costbox(13) = TextBox93
        taxbox(13) = TextBox173
        sellbox(13) = TextBox253
        Qtybox(13) = TextBox333
        partbox(14) = TextBox14
        costbox(14) = TextBox94
        taxbox(14) = TextBox174
        sellbox(14) = TextBox254
        Qtybox(14) = TextBox334
        partbox(15) = TextBox15
        costbox(15) = TextBox95
        taxbox(15) = TextBox175
        sellbox(15) = TextBox255
        Qtybox(15) = TextBox335
        partbox(16) = TextBox16
        costbox(16) = TextBox96
        taxbox(16) = TextBox176
        sellbox(16) = TextBox256
        Qtybox(16) = TextBox336
        partbox(17) = TextBox17
        costbox(17) = TextBox97
        taxbox(17) = TextBox177
        sellbox(17) = TextBox257
        Qtybox(17) = TextBox337
        partbox(18) = TextBox18
        costbox(18) = TextBox98
        taxbox(18) = TextBox178
        sellbox(18) = TextBox258
        Qtybox(18) = TextBox338
        partbox(19) = TextBox19
        costbox(19) = TextBox99
        taxbox(19) = TextBox179
        sellbox(19) = TextBox259
        Qtybox(19) = TextBox339
        partbox(20) = TextBox20
        costbox(20) = TextBox100
        taxbox(20) = TextBox180
        sellbox(20) = TextBox260
        Qtybox(20) = TextBox340
        partbox(21) = TextBox21
        costbox(21) = TextBox101
        taxbox(21) = TextBox181
        sellbox(21) = TextBox261
        Qtybox(21) = TextBox341
        partbox(22) = TextBox22
        costbox(22) = TextBox102
        taxbox(22) = TextBox182
        sellbox(22) = TextBox262
        Qtybox(22) = TextBox342
        partbox(23) = TextBox23
        costbox(23) = TextBox103
        taxbox(23) = TextBox183
        sellbox(23) = TextBox263
        Qtybox(23) = TextBox343
        partbox(24) = TextBox24
        costbox(24) = TextBox104
        taxbox(24) = TextBox184
        sellbox(24) = TextBox264
        Qtybox(24) = TextBox344
        partbox(25) = TextBox25
        costbox(25) = TextBox105
        taxbox(25) = TextBox185
        sellbox(25) = TextBox265
        Qtybox(25) = TextBox345
        partbox(26) = TextBox26
        costbox(26) = TextBox106
        taxbox(26) = TextBox186
        sellbox(26) = TextBox266
        Qtybox(26) = TextBox346
        partbox(27) = TextBox27
        costbox(27) = TextBox107
        taxbox(27) = TextBox187
        sellbox(27) = TextBox267
        Qtybox(27) = TextBox347
        partbox(28) = TextBox28
        costbox(28) = TextBox108
        taxbox(28) = TextBox188
        sellbox(28) = TextBox268
        Qtybox(28) = TextBox348
        partbox(29) = TextBox29
        costbox(29) = TextBox109
        taxbox(29) = TextBox189
        sellbox(29) = TextBox269
        Qtybox(29) = TextBox349
        partbox(30) = TextBox30
        costbox(30) = TextBox110
        taxbox(30) = TextBox190
        sellbox(30) = TextBox270
        Qtybox(30) = TextBox350
        partbox(31) = TextBox31
        costbox(31) = TextBox111
        taxbox(31) = TextBox191
        sellbox(31) = TextBox271
        Qtybox(31) = TextBox351
        partbox(32) = TextBox32
        costbox(32) = TextBox112
        taxbox(32) = TextBox192
        sellbox(32) = TextBox272
        Qtybox(32) = TextBox352
        partbox(33) = TextBox33
        costbox(33) = TextBox113
        taxbox(33) = TextBox193
        sellbox(33) = TextBox273
        Qtybox(33) = TextBox353
        partbox(34) = TextBox34
        costbox(34) = TextBox114
        taxbox(34) = TextBox194
        sellbox(34) = TextBox274
        Qtybox(34) = TextBox354
        partbox(35) = TextBox35
        costbox(35) = TextBox115
        taxbox(35) = TextBox195
        sellbox(35) = TextBox275
        Qtybox(35) = TextBox355
        partbox(36) = TextBox36
        costbox(36) = TextBox116
        taxbox(36) = TextBox196
        sellbox(36) = TextBox276
        Qtybox(36) = TextBox356
        partbox(37) = TextBox37
        costbox(37) = TextBox117
        taxbox(37) = TextBox197
        sellbox(37) = TextBox277
        Qtybox(37) = TextBox357
        partbox(38) = TextBox38
        costbox(38) = TextBox118
        taxbox(38) = TextBox198
        sellbox(38) = TextBox278
        Qtybox(38) = TextBox358
        partbox(39) = TextBox39
        costbox(39) = TextBox119
        taxbox(39) = TextBox199
        sellbox(39) = TextBox279
        Qtybox(39) = TextBox359
        partbox(40) = TextBox40
        costbox(40) = TextBox120
        taxbox(40) = TextBox200
        sellbox(40) = TextBox280
        Qtybox(40) = TextBox360
        partbox(41) = TextBox41
        costbox(41) = TextBox121
        taxbox(41) = TextBox201
        sellbox(41) = TextBox281
        Qtybox(41) = TextBox361
        partbox(42) = TextBox42
        costbox(42) = TextBox122
        taxbox(42) = TextBox202
        sellbox(42) = TextBox282
        Qtybox(42) = TextBox362
        partbox(43) = TextBox43
        costbox(43) = TextBox123
        taxbox(43) = TextBox203
        sellbox(43) = TextBox283
        Qtybox(43) = TextBox363
        partbox(44) = TextBox44
        costbox(44) = TextBox124
        taxbox(44) = TextBox204
        sellbox(44) = TextBox284
        Qtybox(44) = TextBox364
        partbox(45) = TextBox45
        costbox(45) = TextBox125
        taxbox(45) = TextBox205
        sellbox(45) = TextBox285
        Qtybox(45) = TextBox365
        partbox(46) = TextBox46
        costbox(46) = TextBox126
        taxbox(46) = TextBox206
        sellbox(46) = TextBox286
        Qtybox(46) = TextBox366
        partbox(47) = TextBox47
        costbox(47) = TextBox127
        taxbox(47) = TextBox207
        sellbox(47) = TextBox287
        Qtybox(47) = TextBox367
        partbox(48) = TextBox48
        costbox(48) = TextBox128
        taxbox(48) = TextBox208
        sellbox(48) = TextBox288
        Qtybox(48) = TextBox368
        partbox(49) = TextBox49
        costbox(49) = TextBox129
        taxbox(49) = TextBox209
        sellbox(49) = TextBox289
        Qtybox(49) = TextBox369
        partbox(50) = TextBox50
        costbox(50) = TextBox130
        taxbox(50) = TextBox210
        sellbox(50) = TextBox290
        Qtybox(50) = TextBox370
        partbox(51) = TextBox51
        costbox(51) = TextBox131
        taxbox(51) = TextBox211
        sellbox(51) = TextBox291
        Qtybox(51) = TextBox371
        partbox(52) = TextBox52
        costbox(52) = TextBox132
        taxbox(52) = TextBox212
        sellbox(52) = TextBox292
        Qtybox(52) = TextBox372
        partbox(53) = TextBox53
        costbox(53) = TextBox133
        taxbox(53) = TextBox213
        sellbox(53) = TextBox293
        Qtybox(53) = TextBox373
        partbox(54) = TextBox54
        costbox(54) = TextBox134
        taxbox(54) = TextBox214
        sellbox(54) = TextBox294
        Qtybox(54) = TextBox374
        partbox(55) = TextBox55
        costbox(55) = TextBox135
        taxbox(55) = TextBox215
        sellbox(55) = TextBox295
        Qtybox(55) = TextBox375
        partbox(56) = TextBox56
        costbox(56) = TextBox136
        taxbox(56) = TextBox216
        sellbox(56) = TextBox296
        Qtybox(56) = TextBox376
        partbox(57) = TextBox57
        costbox(57) = TextBox137
        taxbox(57) = TextBox217
        sellbox(57) = TextBox297
        Qtybox(57) = TextBox377
        partbox(58) = TextBox58
        costbox(58) = TextBox138
        taxbox(58) = TextBox218
        sellbox(58) = TextBox298
        Qtybox(58) = TextBox378
        partbox(59) = TextBox59
        costbox(59) = TextBox139
        taxbox(59) = TextBox219
        sellbox(59) = TextBox299
        Qtybox(59) = TextBox379
        partbox(60) = TextBox60
        costbox(60) = TextBox140
        taxbox(60) = TextBox220
        sellbox(60) = TextBox300
        Qtybox(60) = TextBox380
        partbox(61) = TextBox61
        costbox(61) = TextBox141
        taxbox(61) = TextBox221
        sellbox(61) = TextBox301
        Qtybox(61) = TextBox381
        partbox(62) = TextBox62
        costbox(62) = TextBox142
        taxbox(62) = TextBox222
        sellbox(62) = TextBox302
        Qtybox(62) = TextBox382
        partbox(63) = TextBox63
        costbox(63) = TextBox143
        taxbox(63) = TextBox223
        sellbox(63) = TextBox303
        Qtybox(63) = TextBox383
        partbox(64) = TextBox64
        costbox(64) = TextBox144
        taxbox(64) = TextBox224
        sellbox(64) = TextBox304
        Qtybox(64) = TextBox384
        partbox(65) = TextBox65
        costbox(65) = TextBox145
        taxbox(65) = TextBox225
        sellbox(65) = TextBox305
        Qtybox(65) = TextBox385
        partbox(66) = TextBox66
        costbox(66) = TextBox146
        taxbox(66) = TextBox226
        sellbox(66) = TextBox306
        Qtybox(66) = TextBox386
        partbox(67) = TextBox67
        costbox(67) = TextBox147
        taxbox(67) = TextBox227
        sellbox(67) = TextBox307
        Qtybox(67) = TextBox387
        partbox(68) = TextBox68
        costbox(68) = TextBox148
        taxbox(68) = TextBox228
        sellbox(68) = TextBox308
        Qtybox(68) = TextBox388
        partbox(69) = TextBox69
        costbox(69) = TextBox149
        taxbox(69) = TextBox229
        sellbox(69) = TextBox309
        Qtybox(69) = TextBox389
        partbox(70) = TextBox70
        costbox(70) = TextBox150
        taxbox(70) = TextBox230
        sellbox(70) = TextBox310
        Qtybox(70) = TextBox390
        partbox(71) = TextBox71
        costbox(71) = TextBox151
        taxbox(71) = TextBox231
        sellbox(71) = TextBox311
        Qtybox(71) = TextBox391
        partbox(72) = TextBox72
        costbox(72) = TextBox152
        taxbox(72) = TextBox232
        sellbox(72) = TextBox312
        Qtybox(72) = TextBox392
        partbox(73) = TextBox73
        costbox(73) = TextBox153
        taxbox(73) = TextBox233
        sellbox(73) = TextBox313
        Qtybox(73) = TextBox393
        partbox(74) = TextBox74
        costbox(74) = TextBox154
        taxbox(74) = TextBox234
        sellbox(74) = TextBox314
        Qtybox(74) = TextBox394
        partbox(75) = TextBox75
        costbox(75) = TextBox155
        taxbox(75) = TextBox235
        sellbox(75) = TextBox315
        Qtybox(75) = TextBox395
        partbox(76) = TextBox76
        costbox(76) = TextBox156
        taxbox(76) = TextBox236
        sellbox(76) = TextBox316
        Qtybox(76) = TextBox396
        partbox(77) = TextBox77
        costbox(77) = TextBox157
        taxbox(77) = TextBox237
        sellbox(77) = TextBox317
        Qtybox(77) = TextBox397
        partbox(78) = TextBox78
        costbox(78) = TextBox158
        taxbox(78) = TextBox238
        sellbox(78) = TextBox318
        Qtybox(78) = TextBox398
        partbox(79) = TextBox79
        costbox(79) = TextBox159
        taxbox(79) = TextBox239
        sellbox(79) = TextBox319
        Qtybox(79) = TextBox399
        partbox(80) = TextBox80
        costbox(80) = TextBox160
        taxbox(80) = TextBox240
        sellbox(80) = TextBox320
        Qtybox(80) = TextBox400
        ' Slots 1 to 40 hold buttons b1 to b40, and slots 41 to 44 hold m1 to m4. The caption loop
        ' near the end of Load depends on the m buttons being exactly at 41 to 44.
        hotbut(1) = b1
        hotbut(2) = b2
        hotbut(3) = b3
        hotbut(4) = b4
        hotbut(5) = b5
        hotbut(6) = b6
        hotbut(7) = b7
        hotbut(8) = b8
        hotbut(9) = b9
        hotbut(10) = b10
        hotbut(11) = b11
        hotbut(12) = b12
        hotbut(13) = b13
        hotbut(14) = b14
        hotbut(15) = b15
        hotbut(16) = b16
        hotbut(17) = b17
        hotbut(18) = b18
        hotbut(19) = b19
        hotbut(20) = b20
        hotbut(21) = b21
        hotbut(22) = b22
        hotbut(23) = b23
        hotbut(24) = b24
        hotbut(25) = b25
        hotbut(26) = b26
        hotbut(27) = b27
        hotbut(28) = b28
        hotbut(29) = b29
        hotbut(30) = b30
        hotbut(31) = b31
        hotbut(32) = b32
        hotbut(33) = b33
        hotbut(34) = b34
        hotbut(35) = b35
        hotbut(36) = b36
        hotbut(37) = b37
        hotbut(38) = b38
        hotbut(39) = b39
        hotbut(40) = b40
        hotbut(41) = m1
        hotbut(42) = m2
        hotbut(43) = m3
        hotbut(44) = m4
        ' The backslash is followed by a space and then " Invoices - ", so the title reads as the
        ' working directory, a backslash, a space, the word Invoices, a dash and bizName.
        Text = CurDir() & "\" & " Invoices - " & bizName
        ' Only warns. Loading continues, and the fixed panel positions set below still assume a
        ' screen at least about 1000 pixels wide.
        If Screen.FromControl(Me).WorkingArea.Size.Width < 1000 Then
            MsgBox("Screen Size is set too Small For Bizz Wizz!  Minimum size is 1024 x 768 Pixels", MsgBoxStyle.Information)
        End If
        ' Hgt is the height of the screen area that is usable without the taskbar, on the screen
        ' the form is on. All of the vertical sizing below is based on it.
        Hgt = Screen.FromControl(Me).WorkingArea.Size.Height

        ' Centers the form vertically. For example, Hgt 1040 and Ht 700 give topp (1040-700)/2 =
        ' 170. On short screens, below 780 pixels, centering is dropped and the form starts 5
        ' pixels from the top, so for Hgt 768 topp is 5 whatever Ht is.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then topp = 5

        ' If either setting is "1", the form is stretched to almost the full working height. For
        ' example, Hgt 1040 gives Top 5 and Height 1036. Otherwise it keeps its design height Ht
        ' at the centered position. The width is wt in both branches.
        If pinSetup0.Maxheight0 = "1" Or pinSetup0.MaxList0 = "1" Then
            Top = 5
            Height = Hgt - 4
            Width = wt
        Else
            Top = topp
            Height = Ht
            Width = wt
        End If

        ' Shows the configured part file name with its padding removed. An empty or all-blank
        ' setting is shown as NONE instead.
        fileBox.Text = Trim(CompSetup0.PartFileName0)
        If Trim(fileBox.Text) = "" Then fileBox.Text = "NONE"

        ' StockPanel and EditTopPanel are placed at the same spot, 52 pixels down. StockPanel is
        ' hidden a few steps later and EditTopPanel is made visible, so the edit panel is the one
        ' the user sees first.
        StockPanel.Left = 0
        StockPanel.Top = 52
        StockPanel.Height = 170

        EditTopPanel.Left = 0
        EditTopPanel.Top = 52

        TotalsPanel.Top = 288
        TotalsPanel.Left = 720

        ' ViewButPanel and EditButPanel share the same position, so they overlap, and which one
        ' the user sees depends on their Visible settings.
        ViewButPanel.Top = 223
        ViewButPanel.Left = 725

        EditButPanel.Top = 223
        EditButPanel.Left = 725

        FindOPTPanel.Top = 224
        FindOPTPanel.Left = 720

        ' Notepanel gets a fixed size and position here, over the middle of the form.
        Notepanel.Top = 150
        Notepanel.Left = 120
        Notepanel.Width = 741
        Notepanel.Height = 423

        colPanel.Top = 225
        colPanel.Left = 233

        ' Puts the large-list button at the same horizontal position as the small-list button, so
        ' the two line up.
        ListSizeLgBut.Left = ListSizeSmBut.Left

        StockPanel.Visible = False

        BackColor = invModule.RGB(230, 209, 173)

        BackgroundImage = BrPan.BackgroundImage

        TopPanelEnabled(False)

        fileFillList(FileListBox1, NetPath, "*.PBR", 0)

        Label87.Left = 134
        Label88.Width = 12

        EditTopPanel.Visible = True
        ' Starts the current row at 1, the first assigned slot of the row arrays.
        Row = 1

        ' Comes before the caption loop below, which reads hotkey0 entries 161 to 164 for the m
        ' buttons.
        Loadhotkeys("hotkeys.fil", 0, hotln)

        ' Docking to the top lets the layout engine place StockPanel across the top of the form.
        ' From then on, that layout decides its position rather than the Left and Top set earlier,
        ' while its height of 170 is kept.
        StockPanel.Dock = DockStyle.Top

        ' Ten button colors, indexes 0 to 9. Index 0 is a dark gray built from RGB values, and the
        ' rest are named framework colors.
        colorbut(0) = invModule.RGB(32, 32, 32)
        colorbut(1) = Color.Goldenrod
        colorbut(2) = Color.RoyalBlue
        colorbut(3) = Color.LimeGreen
        colorbut(4) = Color.DodgerBlue
        colorbut(5) = Color.Gray
        colorbut(6) = Color.Red
        colorbut(7) = Color.SlateBlue
        colorbut(8) = Color.DarkOrange
        colorbut(9) = Color.DeepPink
        ' Subtracting 120 maps hot key entries onto the m buttons: y=161 gives hotbut(41), which
        ' is m1, and y=164 gives hotbut(44), which is m4. Only these four buttons get captions
        ' here, with padding removed.
        For y As Integer = 161 To 164
            hotbut(y - 120).Text = Trim(hotkey0(y).caption0)
        Next y

        ' The flag must be set before the direct call, because the handler returns at once while
        ' loadSubDone is 0. If the form is not yet visible at this point, the call does nothing,
        ' and the real VisibleChanged event does the refresh later.
        loadSubDone = 1
        InvTopForm_VisibleChanged(sender, e)

    End Sub
    ''' <summary>
    ''' Refreshes the display every time the form is shown: fonts, captions and panel state first,
    ''' then the invoice contents, then edit mode if a new invoice is pending.
    ''' </summary>
    Private Sub InvTopForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' This guard keeps the handler from touching the text boxes or the row arrays before Load
        ' has assigned them.
        If loadSubDone = 0 Then Exit Sub
        ' Hiding the form also raises VisibleChanged, so this skips the refresh when the form
        ' becomes hidden.
        If Visible = False Then Exit Sub

        ' When the trimmed print font setting is exactly "Terminal", a new Lucida Console 10 font
        ' is used on screen. Any other setting takes the font currently on invform.FontCombo.
        If Trim(CompSetup0.PrintFont0) = "Terminal" Then
            invfont = New Font("Lucida Console", 10)
        Else
            invfont = invform.FontCombo.Font
        End If

        ' Only TextBox1 to TextBox80, the part column, get this font. The cost, tax, sell and
        ' quantity boxes keep the font they already have.
        TextBox1.Font = invfont
        TextBox2.Font = invfont
        TextBox3.Font = invfont
        TextBox4.Font = invfont
        TextBox5.Font = invfont

        TextBox6.Font = invfont
        TextBox7.Font = invfont
        TextBox8.Font = invfont
        TextBox9.Font = invfont
        TextBox10.Font = invfont

        TextBox11.Font = invfont
        TextBox12.Font = invfont
        TextBox13.Font = invfont
        TextBox14.Font = invfont
        TextBox15.Font = invfont

        TextBox16.Font = invfont
        TextBox17.Font = invfont
        TextBox18.Font = invfont
        TextBox19.Font = invfont
        TextBox20.Font = invfont

        TextBox21.Font = invfont
        TextBox22.Font = invfont
        TextBox23.Font = invfont
        TextBox24.Font = invfont
        TextBox25.Font = invfont

        TextBox26.Font = invfont
        TextBox27.Font = invfont
        TextBox28.Font = invfont
        TextBox29.Font = invfont
        TextBox30.Font = invfont

        TextBox31.Font = invfont
        TextBox32.Font = invfont
        TextBox33.Font = invfont
        TextBox34.Font = invfont
        TextBox35.Font = invfont

        TextBox36.Font = invfont
        TextBox37.Font = invfont
        TextBox38.Font = invfont
        TextBox39.Font = invfont
        TextBox40.Font = invfont

        TextBox41.Font = invfont
        TextBox42.Font = invfont
        TextBox43.Font = invfont
        TextBox44.Font = invfont
        TextBox45.Font = invfont

        TextBox46.Font = invfont
        TextBox47.Font = invfont
        TextBox48.Font = invfont
        TextBox49.Font = invfont
        TextBox50.Font = invfont

        TextBox51.Font = invfont
        TextBox52.Font = invfont
        TextBox53.Font = invfont
        TextBox54.Font = invfont
        TextBox55.Font = invfont

        TextBox56.Font = invfont
        TextBox57.Font = invfont
        TextBox58.Font = invfont
        TextBox59.Font = invfont
        TextBox60.Font = invfont

        TextBox61.Font = invfont
        TextBox62.Font = invfont
        TextBox63.Font = invfont
        TextBox64.Font = invfont
        TextBox65.Font = invfont

        TextBox66.Font = invfont
        TextBox67.Font = invfont
        TextBox68.Font = invfont
        TextBox69.Font = invfont
        TextBox70.Font = invfont

        TextBox71.Font = invfont
        TextBox72.Font = invfont
        TextBox73.Font = invfont
        TextBox74.Font = invfont
        TextBox75.Font = invfont

        TextBox76.Font = invfont
        TextBox77.Font = invfont
        TextBox78.Font = invfont
        TextBox79.Font = invfont
        TextBox80.Font = invfont

        ' invfont is set back to the combo font after the part boxes are updated. So after this
        ' handler, invfont holds the combo font even when the Terminal setting chose Lucida
        ' Console for the part column.
        invfont = invform.FontCombo.Font
        ' Processes pending window messages so the font changes can repaint before the boxes are
        ' refilled. Any other queued events also get a chance to run at this point.
        Application.DoEvents()


        ' The four field captions come from the shared setup record with their padding removed, so
        ' the labels follow whatever names are configured.
        JobL.Text = Trim(AllSetup0.InvjobName0)
        OrderL.Text = Trim(AllSetup0.InvOrderName0)
        CodeL.Text = Trim(AllSetup0.InvCodeName0)
        SpareL.Text = Trim(AllSetup0.InvSpareName0)

        ' Resets the view panel height and checks notaxCk on every show, so a no-tax choice
        ' cleared earlier is checked again whenever the form reappears.
        ViewButPanel.Height = 306
        notaxCk.Checked = True


        ' Runs only after the fonts and captions above are set, so the refilled boxes appear with
        ' the current font.
        fillInvoiceBoxs()

        ' When newinvtag is above zero, the form goes straight into editing by calling the edit
        ' button's click handler with this event's sender and arguments. At zero or below, the
        ' form stays in its viewing state.
        If newinvtag > 0 Then
            editBut_Click(sender, e)
        End If


        ' Raises the form above other windows in the z-order once the refresh is done, so it is on
        ' top after being shown.
        BringToFront()
    End Sub
End Class
