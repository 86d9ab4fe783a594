' Lays out and previews an address sticker for the current customer, lets the user adjust sticker
' size, columns, margins, field positions and fonts, and passes printing to custForm. Nearly every
' edit runs setsetings, which clamps the inputs, multiplies the entered sizes by 3.935 and writes
' shared variables such as stkHeight, stkWidth, NumColumns, the margins and the field tops. Save
' copies the controls into the PhSetup0 record and writes it with saveone. The sticker buffer
' Sticker0 and its count stickercount are shared too: showing the form sizes the buffer when it is
' empty, and clear or exit shrink it.
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Printing
Public Class Stickerform
    Public Sub New()
        InitializeComponent()
        ' The add-to-print click handler is attached here in code rather than through a Handles
        ' clause.
        AddHandler AddToPrintBut.Click, AddressOf AddToPrintBut_Click
    End Sub

    Private Sub barcodeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title combines the current working directory with the business name.
        Me.Text = CurDir() & "\ Invoice Book - " & bizName
        ' Resets the print start row so a fresh form starts printing at row 1.
        startrow = 1
    End Sub

    ''' <summary>
    ''' This fires when the exit button's visibility changes, so Me.Visible is checked to act only
    ''' when the form is being shown, not hidden.
    ''' </summary>
    Private Sub newexitbut_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles newexitbut.VisibleChanged
        If Me.Visible = True Then

            amountBox.Focus()

            ' The setup file is loaded only while settingsLoaded is 0, so later showings keep the
            ' values already in memory.
            If settingsLoaded = 0 Then loadphfile()
            StartRowBox.Text = "1" ' print list page start row
            setsetings()
            ' ReDim without Preserve clears the array, so the 1001-slot buffer is created only
            ' when no stickers are pending; otherwise queued stickers would be lost.
            If stickercount = 0 Then ReDim Sticker0(1000)


        End If

    End Sub
    ''' <summary>
    ''' Recomputes the whole preview from the controls. It is called when the form is shown, from
    ''' the shared change handler and after a font is picked, so every control value passes through
    ''' these clamps before printing uses the shared sizes.
    ''' </summary>
    Public Sub setsetings()
        pendingLabel.Text = stickercount.ToString ' display no. of stickers in print buffer
        ' The alignment offsets from the setup record are subtracted from the page top and left
        ' below.
        alinex = Val(PhSetup0.LEFTaline0) * 3.935
        aliney = Val(PhSetup0.TOPaline0) * 3.935
        ' The customer array is indexed one above custlistindex.
        NameLabel.Text = Trim(custtemparay0(custlistindex + 1).name0)
        PcodeLabel.Text = Trim(custtemparay0(custlistindex + 1).post0)

        ' Chr(10) splits contact, address and city onto separate lines within one label.
        addressLabel.Text = Trim(custtemparay0(custlistindex + 1).contact0) & Chr(10) & Trim(custtemparay0(custlistindex + 1).add0) & Chr(10) & Trim(custtemparay0(custlistindex + 1).city0)
        ' Checking PcodeCk also hides PcodeLabel further down, so the postcode moves from its own
        ' label onto the address line.
        If PcodeCk.Checked Then addressLabel.Text = addressLabel.Text & "  " & Trim(custtemparay0(custlistindex + 1).post0) ' if price ticked, displayon same line as Address
        NoteLabel.Text = BCaseF(Trim(NoteBox.Text), 0, 0) 'special note
        ' Val returns 0 for blank or non-numeric text, so an empty box falls back to 2 columns.
        If Val(NumColumnsBox.Text) < 1 Or Val(NumColumnsBox.Text) > 6 Then NumColumnsBox.Text = "2"  's stickers across page ( 1 to 6 )
        NumColumns = Val(NumColumnsBox.Text)
        stkPageTop = CInt(Val(pagealineBox.Text) * 3.935) - aliney
        stkPageLeft = CInt(Val(LeftpageBox.Text) * 3.935) - alinex
        ' Order matters: the zero test runs first, so a blank box becomes 25.4 rather than the
        ' minimum of 10. For example, "5" becomes 10 and "80" becomes 68.
        If Val(VgapBox.Text) = 0 Then VgapBox.Text = "25.4"
        If Val(VgapBox.Text) < 10 Then VgapBox.Text = "10"
        If Val(VgapBox.Text) > 68 Then VgapBox.Text = "68"

        stickerPanel.Height = Val(VgapBox.Text) * 3.935
        stkHeight = Val(VgapBox.Text) * 3.935
        ' Same pattern for width: blank becomes 99, and anything else is held between 20 and 105.
        If Val(WidthBox.Text) = 0 Then WidthBox.Text = "99"
        If Val(WidthBox.Text) < 20 Then WidthBox.Text = "20"
        If Val(WidthBox.Text) > 105 Then WidthBox.Text = "105"

        stickerPanel.Width = Val(WidthBox.Text) * 3.935
        stkWidth = Val(WidthBox.Text) * 3.935
        LeftMargin = Val(leftMarginBox.Text) * 3.935
        rightMargin = Val(RightMarginBox.Text) * 3.935

        ' A checked box hides its field, so the checkbox and the label visibility are inverse.
        If nameck.Checked = True Then NameLabel.Visible = False Else NameLabel.Visible = True
        If AddressCk.Checked = True Then addressLabel.Visible = False Else addressLabel.Visible = True
        If PcodeCk.Checked = True Then PcodeLabel.Visible = False Else PcodeLabel.Visible = True
        If NoteCk.Checked = True Then NoteLabel.Visible = False Else NoteLabel.Visible = True

        ' Each UpDown counts from the sticker's bottom edge, and the top is stkHeight minus the
        ' value. With stkHeight 100 and NameUpDown at 90, the name sits at 10 and its label at 8.
        NameUpDown.Maximum = stkHeight - 1
        AddressUpDown.Maximum = stkHeight - 1
        PcodeUpDown.Maximum = stkHeight - 1
        NoteUpDown.Maximum = stkHeight - 1

        ' A value is accepted only when the resulting top lies between 1 and stkHeight-12.
        ' Otherwise the name goes to the very top (value stkHeight-1, top 1). Setting Value raises
        ' ValueChanged and re-enters setsetings, but the reset value is in range, so the nested
        ' call does not reset again.
        If (stkHeight - NameUpDown.Value) < 1 Or (stkHeight - NameUpDown.Value) > stkHeight - 12 Then NameUpDown.Value = stkHeight - 1

        BusNameTop = stkHeight - NameUpDown.Value
        ' Labels are drawn 2 units above the stored top.
        NameLabel.Top = BusNameTop - 2
        If (stkHeight - AddressUpDown.Value) < 1 Or (stkHeight - AddressUpDown.Value) > stkHeight - 12 Then AddressUpDown.Value = stkHeight - 1

        AddressTop = stkHeight - AddressUpDown.Value
        addressLabel.Top = AddressTop - 2

        ' For a tall sticker, where stkHeight-12 exceeds 67, an out-of-range postcode is placed at
        ' top 67. Otherwise it goes near the bottom with value 12, giving top stkHeight-12.
        If (stkHeight - PcodeUpDown.Value) < 1 Or (stkHeight - PcodeUpDown.Value) > stkHeight - 12 Then
            If stkHeight - 12 > 67 Then
                PcodeUpDown.Value = stkHeight - 67
            Else

                PcodeUpDown.Value = 12
            End If

        End If

        PcodeTop = stkHeight - PcodeUpDown.Value
        PcodeLabel.Top = PcodeTop - 2
        ' An out-of-range note is placed 14 units above the bottom.
        If (stkHeight - NoteUpDown.Value) < 1 Or (stkHeight - NoteUpDown.Value) > stkHeight - 12 Then NoteUpDown.Value = 14
        NoteTop = stkHeight - NoteUpDown.Value
        NoteLabel.Top = NoteTop - 2

        ' Sizes outside 6 to 72 fall back to a default. The name, address and note use the face
        ' and style held in fontTextBox.
        If Val(NameCombo.Text) < 6 Or Val(NameCombo.Text) > 72 Then NameCombo.Text = "8"  '  font size
        NameLabel.Font = New Font(fontTextBox.Text, CInt(Val(NameCombo.Text)), fontTextBox.Font.Style)
        If Val(AddressCombo.Text) < 6 Or Val(AddressCombo.Text) > 72 Then AddressCombo.Text = "8"  '  font size
        addressLabel.Font = New Font(fontTextBox.Text, CInt(Val(AddressCombo.Text)), fontTextBox.Font.Style)
        If Val(PcodeCombo.Text) < 6 Or Val(PcodeCombo.Text) > 72 Then PcodeCombo.Text = "12" '  font size
        ' The postcode always uses Arial and ignores the chosen face and style.
        PcodeLabel.Font = New Font("Arial", CInt(Val(PcodeCombo.Text)))
        If Val(NoteCombo.Text) < 6 Or Val(NoteCombo.Text) > 72 Then NoteCombo.Text = "8"  '  font size
        NoteLabel.Font = New Font(fontTextBox.Text, CInt(Val(NoteCombo.Text)), fontTextBox.Font.Style)

        LeftMargin = (Val(leftMarginBox.Text) * 3.935)
        rightMargin = (Val(RightMarginBox.Text) * 3.935)

        ' Right justification uses PcodeLabel's current width, so the font has to be set before
        ' this runs. With stkWidth 389.6 (99 × 3.935), a label width of 60 and a right margin of
        ' 11.8 (3 × 3.935), the left edge is about 317.8.
        If PcodeRightJustCk.Checked Then
            PriceLeft = (stkWidth - (PcodeLabel.Size.Width + rightMargin))
        Else

            PriceLeft = LeftMargin

        End If

        PcodeLabel.Left = PriceLeft
        NoteLabel.Left = LeftMargin
        NameLabel.Left = LeftMargin
        addressLabel.Left = LeftMargin
    End Sub

    ''' <summary>
    ''' Copies the controls into the PhSetup0 record and writes it to a per-computer file. Flags are
    ''' stored as "1" or "0", and most text values are padded to fixed widths.
    ''' </summary>
    Private Sub SaveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBut.Click
        amountBox.Focus()
        ' PadRight only pads short values; a longer entry is kept at full length.
        PhSetup0.Vgap0 = Trim(VgapBox.Text).PadRight(5)
        PhSetup0.stkWidth0 = Trim(WidthBox.Text).PadRight(5)
        PhSetup0.colAcross0 = Trim(NumColumnsBox.Text)
        PhSetup0.pagetop0 = Trim(pagealineBox.Text).PadRight(3)
        PhSetup0.pageleft0 = Trim(LeftpageBox.Text).PadRight(3)

        If nameck.Checked = True Then PhSetup0.ShowName0 = "1" Else PhSetup0.ShowName0 = "0"
        If AddressCk.Checked = True Then PhSetup0.ShowAddress0 = "1" Else PhSetup0.ShowAddress0 = "0"
        If PcodeCk.Checked = True Then PhSetup0.showPrice0 = "1" Else PhSetup0.showPrice0 = "0"
        If NoteCk.Checked = True Then PhSetup0.shownote0 = "1" Else PhSetup0.shownote0 = "0"
        If PcodeRightJustCk.Checked = True Then PhSetup0.PcodeRightJust0 = "1" Else PhSetup0.PcodeRightJust0 = "0"
        PhSetup0.LeftMargin0 = Trim(leftMarginBox.Text).PadRight(3)
        PhSetup0.RightMargin0 = Trim(RightMarginBox.Text).PadRight(3)
        PhSetup0.stickNote0 = Trim(NoteBox.Text)

        ' The UpDown values are stored as they are, still measured from the sticker bottom.
        PhSetup0.TopName0 = NameUpDown.Value.ToString.PadRight(4)
        PhSetup0.Topaddress0 = AddressUpDown.Value.ToString.PadRight(4)
        PhSetup0.topPcode0 = PcodeUpDown.Value.ToString.PadRight(4)
        PhSetup0.TopNote0 = NoteUpDown.Value.ToString.PadRight(4)
        PhSetup0.fontName0 = Trim(NameCombo.Text).PadRight(2)
        PhSetup0.fontaddress0 = Trim(AddressCombo.Text).PadRight(2)
        PhSetup0.fontPcode0 = Trim(PcodeCombo.Text).PadRight(2)
        PhSetup0.fontnote0 = Trim(NoteCombo.Text).PadRight(2)
        PhSetup0.fontStickerName0 = Trim(fontTextBox.Text)

        ' Bold and italic are saved separately because the stored font name carries no style.
        If fontTextBox.Font.Bold = True Then PhSetup0.fontBold0 = "1" Else PhSetup0.fontBold0 = "0"
        If fontTextBox.Font.Italic = True Then PhSetup0.fontItalic0 = "1" Else PhSetup0.fontItalic0 = "0"
        saveone("phSetup" & computer & ".fil", 0, 1, 27, compsetupln)

    End Sub
    ''' <summary>
    ''' A single handler for leave, check, value, selection and text events, so every layout edit
    ''' refreshes the preview at once.
    ''' </summary>
    Private Sub reset_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VgapBox.Leave, _
        RightMarginBox.Leave, pagealineBox.Leave, LeftpageBox.Leave, NumColumnsBox.Leave, NoteCk.CheckedChanged, PcodeCk.CheckedChanged, leftMarginBox.Leave, _
         NameUpDown.ValueChanged, PcodeUpDown.ValueChanged, NoteUpDown.ValueChanged, NameCombo.Leave, PcodeCombo.Leave, NoteCombo.Leave, _
         WidthBox.Leave, AddressCombo.Leave, AddressCk.CheckedChanged, AddressCombo.SelectedIndexChanged, NameCombo.SelectedIndexChanged, PcodeCombo.SelectedIndexChanged, _
         NoteCombo.SelectedIndexChanged, PcodeRightJustCk.CheckedChanged, NoteBox.TextChanged, AddressUpDown.ValueChanged, nameck.CheckedChanged
        setsetings()
    End Sub
    ''' <summary>
    ''' Sets doctype to 15 and startrow before calling custForm.printtype. The printer is switched
    ''' to the saved docket printer just for this call and then restored.
    ''' </summary>
    Public Sub PrintBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintBut.Click
        doctype = 15
        startrow = Val(StartRowBox.Text)
        ' The start-row box returns to 1 after being read, so the next print starts at row 1
        ' unless it is changed.
        StartRowBox.Text = "1" ' print list page start row
        Dim printer As String = custForm.PrintDocument1.PrinterSettings.PrinterName ' save current printer

        ' A docket printer name containing a null character is blanked, so the current printer is
        ' used instead.
        If InStr(Trim(PhSetup0.docketName0), vbNullChar) > 0 Then PhSetup0.docketName0 = " "

        If Trim(PhSetup0.docketName0) <> "" Then custForm.PrintDocument1.PrinterSettings.PrinterName = Trim(PhSetup0.docketName0) Else custForm.PrintDocument1.PrinterSettings.PrinterName = Trim(printer)
        alinex = Val(PhSetup0.LEFTaline0) * 3.935
        aliney = Val(PhSetup0.TOPaline0) * 3.935
        custForm.printtype()
        amountBox.Focus()
        amountBox.BackColor = Color.White
        ' Restores the printer that was selected before this print.
        custForm.PrintDocument1.PrinterSettings.PrinterName = Trim(printer)

        Me.Activate()
        Me.BringToFront()
        PrintBut.Select()
    End Sub

    ''' <summary>
    ''' The form is hidden rather than closed, so its settings and the pending buffer survive. The
    ''' buffer shrinks to one slot only when it is empty.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newexitbut.Click, texitbut.Click
        amountBox.Select()
        If stickercount = 0 Then ReDim Sticker0(0)
        Me.Hide()
        custForm.Show()

    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("phstickr.htm")
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        Me.Height = 608
        Me.Width = 934
    End Sub

    Private Sub loadlastsaveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadlastsaveBut.Click
        loadphfile()
    End Sub


    Private Sub newexitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Enter, newexitbut.Enter, clearBut.Enter, clearBut.MouseEnter, loadlastsaveBut.Enter, loadlastsaveBut.MouseEnter, stickerPanel.MouseEnter, pendingLabel.MouseEnter, _
        LeftpageBox.Enter, LeftpageBox.MouseEnter, pagealineBox.Enter, pagealineBox.MouseEnter, NumColumnsBox.Enter, NumColumnsBox.MouseEnter, VgapBox.Enter, VgapBox.MouseEnter, _
        amountBox.MouseEnter, StartRowBox.Enter, StartRowBox.MouseEnter, newexitbut.MouseEnter, AddToPrintBut.Enter, AddToPrintBut.MouseEnter, PrintBut.Enter, PrintBut.MouseEnter, _
        PcodeCk.MouseEnter, NoteCk.MouseEnter, WidthBox.Enter, WidthBox.MouseEnter, SaveBut.MouseEnter, SaveBut.Enter, NameUpDown.Move, PcodeUpDown.Move, NoteUpDown.Move, AddressUpDown.Move, _
        NameCombo.Enter, NameCombo.MouseEnter, PcodeCombo.Enter, PcodeCombo.MouseEnter, NoteCombo.Enter, NoteCombo.MouseEnter, AddressCombo.Enter, AddressCombo.MouseEnter, _
        PcodeRightJustCk.MouseEnter, helpBut.Enter, helpBut.MouseEnter, tmaxbut.Enter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.Enter, Tminbut.MouseEnter, _
        NoteBox.MouseEnter, showboxCk.MouseEnter, leftMarginBox.Enter, leftMarginBox.MouseEnter, RightMarginBox.Enter, RightMarginBox.MouseEnter, AddressCk.MouseEnter, nameck.MouseEnter, _
        fontbut.MouseEnter, fontTextBox.MouseEnter
        ' Each listed control's Tag holds its help text. sender is used late-bound here.
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' Discards every pending sticker and shows the count as 0.
    ''' </summary>
    Public Sub clearBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearBut.Click
        amountBox.Focus()
        stickercount = 0
        ReDim Sticker0(0)
        pendingLabel.Text = stickercount.ToString

        amountBox.BackColor = Color.White
    End Sub
    Private Sub amountBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles amountBox.Enter
        amountBox.BackColor = Color.White
    End Sub
    Private Sub amountBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles amountBox.KeyDown, amountBox.KeyDown, pagealineBox.KeyDown, LeftpageBox.KeyDown, NumColumnsBox.KeyDown, _
        VgapBox.KeyDown, StartRowBox.KeyDown, StartRowBox.KeyDown, NoteCk.KeyDown, PcodeCk.KeyDown, leftMarginBox.KeyDown, RightMarginBox.KeyDown, showboxCk.KeyDown, WidthBox.KeyDown, NameCombo.KeyDown, PcodeCombo.KeyDown, NoteCombo.KeyDown, _
        PcodeRightJustCk.KeyDown, nameck.KeyDown, AddressCombo.KeyDown, AddressCk.KeyDown, NameUpDown.KeyDown, PcodeUpDown.KeyDown, NoteUpDown.KeyDown, AddressUpDown.KeyDown

        ' Return or Down moves focus forward and Up moves it back. Wrapping and nested controls
        ' are included, and controls that are not tab stops are skipped.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True ' stop beep
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True ' stop beep

    End Sub

    ''' <summary>
    ''' Highlights the focused UpDown and shows its help text; the leave handler restores the normal
    ''' colour.
    ''' </summary>
    Private Sub StickerUpDown_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NameUpDown.Enter, PcodeUpDown.Enter, NoteUpDown.Enter, AddressUpDown.Enter
        helpbox.Text = sender.tag
        sender.BackColor = Color.DodgerBlue
    End Sub
    Private Sub StickerUpDown_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NameUpDown.Leave, PcodeUpDown.Leave, NoteUpDown.Leave, _
    AddressUpDown.Leave
        sender.BackColor = Color.PaleGoldenrod


    End Sub
    Private Sub bNameCk_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nameck.Enter, NoteCk.Enter, PcodeCk.Enter, showboxCk.Enter, PcodeRightJustCk.Enter, AddressCk.Enter
        sender.ForeColor = Color.Blue
        helpbox.Text = sender.tag
    End Sub

    Private Sub bNameCk_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nameck.Leave, NoteCk.Leave, PcodeCk.Leave, showboxCk.Leave, PcodeRightJustCk.Leave, AddressCk.Leave
        sender.ForeColor = RGB(64, 0, 0)
    End Sub

    Private Sub Label9_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter, _
    Label15.MouseEnter, Label16.MouseEnter, Label17.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub noteBox_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles NoteBox.Enter
        ' Turns on as-you-type spell checking for the note, using the spell checker on
        ' custInputForm.
        custInputForm.C1Spell1.CheckTyping(NoteBox)
    End Sub

    Private Sub NoteBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NoteBox.KeyDown
        ' Unlike the shared key handler, Return is not captured here, so it reaches the note box.
        If e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True ' stop beep
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True ' stop beep


    End Sub

    Private Sub fontbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fontbut.Click
        Me.FontDialog1.ShowColor = False '     'set up font dialog box
        Me.FontDialog1.AllowScriptChange = False
        Me.FontDialog1.ShowEffects = False
        ' Min and max sizes are both 16, so the dialog chooses only face and style. Sizes come
        ' from the size combos.
        Me.FontDialog1.MaxSize = 16
        Me.FontDialog1.MinSize = 16
        Me.FontDialog1.Font = Me.fontTextBox.Font
        Me.FontDialog1.ScriptsOnly = False
        If Me.FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            Me.fontTextBox.Text = Me.FontDialog1.Font.Name
            Me.fontTextBox.Font = FontDialog1.Font
            ' The sample box is reset to size 12 with the chosen face and style, which are the
            ' only parts setsetings reads.
            Me.fontTextBox.Font = New Font(fontTextBox.Text, 12, Me.fontTextBox.Font.Style)
        End If
        setsetings()
        ' bring form to front
        Me.Activate()
        Me.BringToFront()
    End Sub


    Private Sub Stickerform_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape acts as the exit button and F1 opens help, with the key press suppressed in both
        ' cases.
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True ' stop beep
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True : Exit Sub

    End Sub

    Private Sub printersetupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printersetupBut.Click
        ' The setup record is reloaded first, so the printer choice is written over the last saved
        ' settings rather than the current control values.
        loadone("PhSetup" & computer & ".fil", 0, 1, 27, compsetupln)
        GetDocketPrinter(PhSetup0.docketName0)
        saveone("PhSetup" & computer & ".fil", 0, 1, 27, compsetupln)
    End Sub

    Private Sub printersetupBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles printersetupBut.MouseEnter
        ' The help text also shows the docket printer that is currently saved.
        helpbox.Text = sender.tag & " " & Trim(PhSetup0.docketName0)
    End Sub
End Class
