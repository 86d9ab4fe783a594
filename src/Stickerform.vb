''' <summary>
''' Lays out address stickers on a sheet, shows a live preview of one sticker, and builds the list
''' of stickers that custForm prints. When the form first becomes visible, loadphfile reads the
''' stored printer settings into PhSetup0 and copies them into the controls. After that, nearly
''' every edit calls setsetings, which clamps the inputs, scales them by 3.935, and places the
''' preview labels inside stickerPanel. AddToPrintBut copies each selected customer from
''' custtemparay0 into the shared Sticker0 array as many times as amountBox asks, counting with
''' stickercount. PrintBut then sets the shared layout values and the printer and calls
''' custForm.printtype.
''' </summary>
Public Class Stickerform

    Private Sub barcodeForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The window title is built from the current directory and bizName, and startrow starts at
        ' 1 each time the form loads.
        Me.Text = CurDir() & "\" & " Invoice Book - " & bizName
        startrow = 1

    End Sub
    Private Sub newexitbut_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles newexitbut.VisibleChanged
        ' The button's visibility follows the form's, so this runs each time the form is shown or
        ' hidden; the check limits the work to showing.
        If Me.Visible = True Then
            amountBox.Focus()
            ' settingsLoaded keeps the file from being read again on later shows, so edits made on
            ' screen survive hiding and reshowing the form.
            If settingsLoaded = 0 Then loadphfile()
            StartRowBox.Text = "1"
            setsetings()
            ' An empty pending list gets a fresh array of 1001 slots. A list that still holds
            ' stickers keeps its contents.
            If stickercount = 0 Then ReDim Sticker0(1000)
        End If
    End Sub
    Sub loadphfile()
        'load Printer Settings
        On Error Resume Next
        Dim filen As String = "PhSetup" & computer & ".fil"
        Call loadone(filen, 0, 1, 27, compsetupln)
        settingsLoaded = 1
        ' Style rules: bold flag 1 gives bold, both flags 1 give bold italic, italic only gives
        ' italic, and neither gives regular at size 12. A blank stored font name leaves the font
        ' box unchanged.
        If Trim(PhSetup0.fontStickerName0) <> "" Then
            fontTextBox.Text = Trim(PhSetup0.fontStickerName0)
            fontTextBox.Font = New Font(fontTextBox.Text, 12, System.Drawing.FontStyle.Regular)
            If Val(PhSetup0.fontBold0) = 1 Then
                fontTextBox.Font = New Font(fontTextBox.Text, 12, fontTextBox.Font.Style Or FontStyle.Bold)
                If Val(PhSetup0.fontItalic0) = 1 Then
                    fontTextBox.Font = New Font(fontTextBox.Text, 12, FontStyle.Bold Or FontStyle.Italic)
                End If
            End If
            If Val(PhSetup0.fontItalic0) = 1 And Val(PhSetup0.fontBold0) = 0 Then
                fontTextBox.Font = New Font(fontTextBox.Text, 12, FontStyle.Italic)
            End If
        End If
        NoteBox.Text = Trim(PhSetup0.stickNote0)
        pagealineBox.Text = Val(PhSetup0.pagetop0).ToString
        LeftpageBox.Text = Val(PhSetup0.pageleft0).ToString
        VgapBox.Text = Trim(PhSetup0.Vgap0)
        WidthBox.Text = Trim(PhSetup0.stkWidth0)
        NumColumnsBox.Text = Trim(PhSetup0.colAcross0)
        nameck.Checked = (Val(PhSetup0.ShowName0) = 1)
        AddressCk.Checked = (Val(PhSetup0.ShowAddress0) = 1)
        PcodeCk.Checked = (Val(PhSetup0.showPrice0) = 1)
        NoteCk.Checked = (Val(PhSetup0.shownote0) = 1)
        PcodeRightJustCk.Checked = (Val(PhSetup0.PcodeRightJust0) = 1)
        leftMarginBox.Text = Val(PhSetup0.LeftMargin0).ToString
        RightMarginBox.Text = Val(PhSetup0.RightMargin0).ToString
        ' The maximums are raised to 160 before the stored values are assigned, so a saved value
        ' above the current sticker height is accepted; setsetings lowers the maximums again
        ' afterwards.
        NameUpDown.Maximum = 160
        AddressUpDown.Maximum = 160
        PcodeUpDown.Maximum = 160
        NoteUpDown.Maximum = 160
        NameUpDown.Value = Val(PhSetup0.TopName0)
        AddressUpDown.Value = Val(PhSetup0.Topaddress0)
        PcodeUpDown.Value = Val(PhSetup0.topPcode0)
        NoteUpDown.Value = Val(PhSetup0.TopNote0)
        NameCombo.Text = Trim(PhSetup0.fontName0)
        AddressCombo.Text = Trim(PhSetup0.fontaddress0)
        PcodeCombo.Text = Trim(PhSetup0.fontPcode0)
        NoteCombo.Text = PhSetup0.fontnote0
        ' Applies the loaded values to the preview immediately.
        setsetings()
    End Sub

    'display the rest of the Page

    Sub setsetings()
        ' Recomputes the whole preview from the control values. The alignment offsets come from
        ' PhSetup0, while everything else comes from the boxes on screen.
        pendingLabel.Text = stickercount.ToString
        alinex = Val(PhSetup0.LEFTaline0) * 3.935
        aliney = Val(PhSetup0.TOPaline0) * 3.935

        ' The customer list index is offset by one into custtemparay0, the same offset
        ' AddToPrintBut uses with J + 1.
        NameLabel.Text = Trim(custtemparay0(custlistindex + 1).name0)
        PcodeLabel.Text = Trim(custtemparay0(custlistindex + 1).post0)
        addressLabel.Text = Trim(custtemparay0(custlistindex + 1).contact0) & vbLf & Trim(custtemparay0(custlistindex + 1).add0) & vbLf & Trim(custtemparay0(custlistindex + 1).city0)
        ' When PcodeCk is ticked, the post code is added to the end of the address text and the
        ' separate post code label is hidden further down.
        If PcodeCk.Checked = True Then addressLabel.Text = addressLabel.Text & "  " & Trim(custtemparay0(custlistindex + 1).post0)
        ' The note is passed through BCaseF before display. AddToPrintBut copies this processed
        ' text into each sticker, not the raw box text.
        NoteLabel.Text = BCaseF(Trim(NoteBox.Text), 0, 0)
        'columns across
        If Val(NumColumnsBox.Text) < 1 Or Val(NumColumnsBox.Text) > 6 Then NumColumnsBox.Text = "2"
        ' Non-numeric text gives Val 0, so it falls back to two columns along with anything
        ' outside 1 to 6.
        NumColumns = Val(NumColumnsBox.Text)
        'top
        stkPageTop = CInt(Val(pagealineBox.Text) * 3.935) - aliney
        'left
        stkPageLeft = CInt(Val(LeftpageBox.Text) * 3.935) - alinex

        'vertical gap or height of the stickers
        If Val(VgapBox.Text) = 0 Then VgapBox.Text = "25.4"
        If Val(VgapBox.Text) < 10 Then VgapBox.Text = "10"
        If Val(VgapBox.Text) > 68 Then VgapBox.Text = "68"
        ' The zero test comes first, so a blank box becomes 25.4 rather than 10. For example, 25.4
        ' × 3.935 = 99.949, and the panel height rounds this to 100.
        stickerPanel.Height = Val(VgapBox.Text) * 3.935
        stkHeight = Val(VgapBox.Text) * 3.935

        'Width of sticker
        If Val(WidthBox.Text) = 0 Then WidthBox.Text = "99"
        ' Blank or zero width becomes 99, and other values are clamped to 20 to 105. A width of 99
        ' gives 99 × 3.935 = 389.565 for stkWidth.
        If Val(WidthBox.Text) < 20 Then WidthBox.Text = "20"
        If Val(WidthBox.Text) > 105 Then WidthBox.Text = "105"
        stickerPanel.Width = Val(WidthBox.Text) * 3.935
        stkWidth = Val(WidthBox.Text) * 3.935

        'margin on sticker
        LeftMargin = Val(leftMarginBox.Text) * 3.935
        rightMargin = Val(RightMarginBox.Text) * 3.935

        'do not show blanks
        If nameck.Checked = True Then NameLabel.Visible = False Else NameLabel.Visible = True
        If AddressCk.Checked = True Then addressLabel.Visible = False Else addressLabel.Visible = True
        If PcodeCk.Checked = True Then PcodeLabel.Visible = False Else PcodeLabel.Visible = True
        If NoteCk.Checked = True Then NoteLabel.Visible = False Else NoteLabel.Visible = True

        'tops of fields
        NameUpDown.Maximum = stkHeight - 1
        AddressUpDown.Maximum = stkHeight - 1
        PcodeUpDown.Maximum = stkHeight - 1
        NoteUpDown.Maximum = stkHeight - 1
        ' Each up-down value is a distance up from the bottom edge of the sticker and must stay
        ' between 12 and stkHeight - 1. Out-of-range values are reset so the field top is 1. For
        ' example, with stkHeight 100 and value 80, the top is 20 and the label sits at 18.
        If stkHeight - NameUpDown.Value < 1 Or stkHeight - NameUpDown.Value > stkHeight - 12 Then NameUpDown.Value = stkHeight - 1
        BusNameTop = stkHeight - NameUpDown.Value
        NameLabel.Top = BusNameTop - 2
        If stkHeight - AddressUpDown.Value < 1 Or stkHeight - AddressUpDown.Value > stkHeight - 12 Then AddressUpDown.Value = stkHeight - 1
        AddressTop = stkHeight - AddressUpDown.Value
        addressLabel.Top = AddressTop - 2
        ' A post code value out of range moves it to top 67 when the sticker is taller than 79.
        ' Otherwise it moves to 12 up from the bottom. With stkHeight 100 the value becomes 33,
        ' giving top 67.
        If stkHeight - PcodeUpDown.Value < 1 Or stkHeight - PcodeUpDown.Value > stkHeight - 12 Then If stkHeight - 12 > 67 Then PcodeUpDown.Value = stkHeight - 67 Else PcodeUpDown.Value = 12
        PcodeTop = stkHeight - PcodeUpDown.Value
        PcodeLabel.Top = PcodeTop - 2
        ' An out-of-range note value resets to 14, which puts the note 14 units above the bottom
        ' edge.
        If stkHeight - NoteUpDown.Value < 1 Or stkHeight - NoteUpDown.Value > stkHeight - 12 Then NoteUpDown.Value = 14
        NoteTop = stkHeight - NoteUpDown.Value
        NoteLabel.Top = NoteTop - 2

        ' Each size outside 6 to 72 falls back to 8 (12 for the post code). The name, address and
        ' note labels share the face and style chosen in fontTextBox.
        If Val(NameCombo.Text) < 6 Or Val(NameCombo.Text) > 72 Then NameCombo.Text = "8"
        NameLabel.Font = New Font(fontTextBox.Text, CInt(Val(NameCombo.Text)), fontTextBox.Font.Style)
        If Val(AddressCombo.Text) < 6 Or Val(AddressCombo.Text) > 72 Then AddressCombo.Text = "8"
        addressLabel.Font = New Font(fontTextBox.Text, CInt(Val(AddressCombo.Text)), fontTextBox.Font.Style)
        If Val(PcodeCombo.Text) < 6 Or Val(PcodeCombo.Text) > 72 Then PcodeCombo.Text = "12"
        ' The post code label always uses Arial, whatever face is chosen for the other fields.
        PcodeLabel.Font = New Font("Arial", CInt(Val(PcodeCombo.Text)))
        If Val(NoteCombo.Text) < 6 Or Val(NoteCombo.Text) > 72 Then NoteCombo.Text = "8"
        NoteLabel.Font = New Font(fontTextBox.Text, CInt(Val(NoteCombo.Text)), fontTextBox.Font.Style)

        LeftMargin = Val(leftMarginBox.Text) * 3.935
        rightMargin = Val(RightMarginBox.Text) * 3.935
        If PcodeRightJustCk.Checked = True Then
            ' Right-justified post codes are placed so their right edge sits rightMargin inside
            ' the sticker edge. For example, stkWidth 389.565, a label width of 60 and a margin of
            ' 2 × 3.935 = 7.87 give a left of about 321.7.
            PriceLeft = stkWidth - (PcodeLabel.Size.Width + rightMargin)
        Else
            PriceLeft = LeftMargin
        End If
        PcodeLabel.Left = PriceLeft
        NoteLabel.Left = LeftMargin
        NameLabel.Left = LeftMargin
        addressLabel.Left = LeftMargin


    End Sub
    'Create Record for label Positioning on sheet
    Private Sub SaveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBut.Click
        ' Every field is written back into PhSetup0 as text. Most are padded to a fixed width so
        ' the record keeps its layout when saveone writes it.
        amountBox.Focus()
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
        ' The up-down values are stored as whole numbers padded to four characters. loadphfile
        ' reads them back through Val.
        PhSetup0.TopName0 = NameUpDown.Value.ToString.PadRight(4)
        PhSetup0.Topaddress0 = AddressUpDown.Value.ToString.PadRight(4)
        PhSetup0.topPcode0 = PcodeUpDown.Value.ToString.PadRight(4)
        PhSetup0.TopNote0 = NoteUpDown.Value.ToString.PadRight(4)

        PhSetup0.fontName0 = Trim(NameCombo.Text).PadRight(2)
        PhSetup0.fontaddress0 = Trim(AddressCombo.Text).PadRight(2)
        PhSetup0.fontPcode0 = Trim(PcodeCombo.Text).PadRight(2)
        PhSetup0.fontnote0 = Trim(NoteCombo.Text).PadRight(2)
        PhSetup0.fontStickerName0 = Trim(fontTextBox.Text)
        ' Bold and italic are recorded as "1" or "0" flags, which loadphfile turns back into a
        ' font style.
        If fontTextBox.Font.Bold = True Then PhSetup0.fontBold0 = "1" Else PhSetup0.fontBold0 = "0"
        If fontTextBox.Font.Italic = True Then PhSetup0.fontItalic0 = "1" Else PhSetup0.fontItalic0 = "0"

        Dim filename As String = "phSetup" & computer & ".fil"
        Call saveone(filename, 0, 1, 27, compsetupln)

    End Sub

    Private Sub reset_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VgapBox.Leave, WidthBox.Leave, _
                     NumColumnsBox.Leave, LeftpageBox.Leave, pagealineBox.Leave, leftMarginBox.Leave, _
                     RightMarginBox.Leave, NameUpDown.ValueChanged, AddressUpDown.ValueChanged, PcodeUpDown.ValueChanged, NoteUpDown.ValueChanged, NameCombo.Leave, _
                     PcodeCombo.Leave, NoteCombo.Leave, AddressCombo.Leave, NoteBox.TextChanged, _
                     NoteCombo.SelectedIndexChanged, PcodeCombo.SelectedIndexChanged, AddressCombo.SelectedIndexChanged, NameCombo.SelectedIndexChanged, _
                     PcodeCk.CheckedChanged, NoteCk.CheckedChanged, AddressCk.CheckedChanged, nameck.CheckedChanged, PcodeRightJustCk.CheckedChanged
        ' Every layout input, check box and size change funnels into setsetings, so the preview
        ' follows each edit. NoteBox.TextChanged makes the note label update on every keystroke.
        setsetings()

    End Sub
    'print stickers
    Public Sub PrintBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintBut.Click
        ' doctype, startrow, alinex and aliney are set here before custForm.printtype runs.
        doctype = 15
        startrow = Val(StartRowBox.Text)
        ' The start row is read once and then reset to 1, so only the next print uses a different
        ' starting row.
        StartRowBox.Text = "1"
        ' Remembers the printer in use so it can be restored after printing and custForm's other
        ' print jobs are not redirected.
        Dim defaultPrinterName As String = custForm.PrintDocument1.PrinterSettings.PrinterName

        ' A stored name containing a null character is treated as blank, so the default printer is
        ' used instead.
        If InStr(Trim(PhSetup0.docketName0), Chr(0)) > 0 Then PhSetup0.docketName0 = " "
        If Trim(PhSetup0.docketName0) <> "" Then
            custForm.PrintDocument1.PrinterSettings.PrinterName = Trim(PhSetup0.docketName0)
        Else
            custForm.PrintDocument1.PrinterSettings.PrinterName = Trim(defaultPrinterName)
        End If
        alinex = Val(PhSetup0.LEFTaline0) * 3.935
        aliney = Val(PhSetup0.TOPaline0) * 3.935

        custForm.printtype() 'print stickers
        amountBox.Focus()
        amountBox.BackColor = Color.White
        ' Restores the original printer after printing, then returns focus to this form's print
        ' button.
        custForm.PrintDocument1.PrinterSettings.PrinterName = Trim(defaultPrinterName)
        Activate()
        Me.BringToFront()
        PrintBut.Select()
    End Sub
    'exit form
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newexitbut.Click, texitbut.Click
        amountBox.Select()

        ' With nothing pending, the sticker array is cut to one slot. Pending stickers are kept so
        ' they can still be printed after returning.
        If stickercount = 0 Then ReDim Sticker0(0)
        ' The form is hidden rather than closed, so its state and settingsLoaded remain in place
        ' for the next show.
        Me.Hide()
        custForm.Show()

    End Sub
    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles helpBut.Click
        loadhelp("phstickr.htm")
    End Sub


    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized

    End Sub
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' Sets a fixed size rather than maximizing the window.
        Me.Height = 608
        Me.Width = 934

    End Sub


    Private Sub loadlastsaveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadlastsaveBut.Click

        ' Rereads the saved settings file, replacing any unsaved edits on screen.
        loadphfile()
    End Sub


    Private Sub newexitbut_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newexitbut.Enter, newexitbut.MouseEnter, AddToPrintBut.Enter, AddToPrintBut.MouseEnter, _
                             PrintBut.Enter, PrintBut.MouseEnter, LeftpageBox.Enter, LeftpageBox.MouseEnter, pagealineBox.Enter, pagealineBox.MouseEnter, _
                             NumColumnsBox.Enter, NumColumnsBox.MouseEnter, VgapBox.Enter, VgapBox.MouseEnter, amountBox.MouseEnter, StartRowBox.Enter, StartRowBox.MouseEnter, _
                             NameUpDown.Move, PcodeUpDown.Move, NoteUpDown.Move, AddressUpDown.Move, nameck.MouseEnter, NameCombo.Enter, NameCombo.MouseEnter, PcodeCombo.Enter, _
                             PcodeCombo.MouseEnter, NoteCombo.Enter, NoteCombo.MouseEnter, SaveBut.Enter, SaveBut.MouseEnter, clearBut.MouseEnter, _
                             clearBut.Enter, loadlastsaveBut.MouseEnter, loadlastsaveBut.Enter, helpBut.Enter, helpBut.MouseEnter, tmaxbut.Enter, tmaxbut.MouseEnter, _
                             texitbut.Enter, texitbut.MouseEnter, Tminbut.Enter, Tminbut.MouseEnter, stickerPanel.MouseEnter, AddressCombo.Enter, AddressCombo.MouseEnter, _
                             AddressCk.MouseEnter, fontbut.MouseEnter, fontTextBox.MouseEnter, WidthBox.Enter, WidthBox.MouseEnter, showboxCk.MouseEnter, _
                             PcodeCk.MouseEnter, NoteCk.MouseEnter, PcodeRightJustCk.MouseEnter, NoteBox.MouseEnter, leftMarginBox.Enter, leftMarginBox.MouseEnter, _
                             RightMarginBox.Enter, RightMarginBox.MouseEnter, pendingLabel.MouseEnter
        ' Each hooked control shows its Tag text as help. The property is read late-bound through
        ' Object.
        helpbox.Text = sender.tag

    End Sub

    Public Sub clearBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearBut.Click
        amountBox.Focus()
        ' Clears the pending list. ReDim without Preserve drops all stored stickers.
        stickercount = 0
        ReDim Sticker0(0)
        pendingLabel.Text = stickercount.ToString
        amountBox.BackColor = Color.White
    End Sub
    Public Sub AddToPrintBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToPrintBut.Click
        Dim Jloop, Counter As Integer
        amountBox.Focus()
        ' The total after adding amount × number of selected customers must not pass 10000. For
        ' example, 9990 pending plus 5 × 3 = 10005 is refused before anything is added.
        If stickercount + Val(amountBox.Text) * custForm.custlist.SelectedIndices.Count > 10000 Then
            MsgBox("Number of stickers is over 20000 Do a print to clear print list", MsgBoxStyle.Critical)
            Return
        End If
        ' A single request must be between 1 and 10000; blank or non-numeric text gives 0 and is
        ' refused.
        If Val(amountBox.Text) < 1 Or Val(amountBox.Text) > 10000 Then
            MsgBox("Number of stickers to print is 0 OR > 20000", MsgBoxStyle.Critical)
            Return
        End If
        ' From here on, errors are skipped, including a missing sound file for the confirmation
        ' sound.
        On Error Resume Next
        Dim Sound As New System.Media.SoundPlayer("posdone.wav")
        Sound.Play()

        ' The array is only reallocated when empty, so stickers already pending are never lost.
        ' Slot 0 stays unused because stickercount is incremented before each write.
        If stickercount = 0 Then
            ReDim Sticker0(10000)
        End If
        For Each J In custForm.custlist.SelectedIndices

            ' A zero add2Tag0 selects the main address, and any other value selects the delivery
            ' (D) address. A customer whose chosen post code is blank is skipped and counted in
            ' Jloop.
            If Val(custtemparay0(J + 1).add2Tag0) = 0 Then
                If Trim(custtemparay0(J + 1).post0) = "" Then
                    Jloop += 1
                    GoTo NextZero
                End If
            Else
                If Trim(custtemparay0(J + 1).Dpost0) = "" Then
                    Jloop += 1
                    GoTo NextZero
                End If
            End If
            Counter = Val(amountBox.Text)

            ' Each customer is copied Counter times in a row. For example, three selected
            ' customers with amount 5 and an empty list fill slots 1 to 15, five per customer.
            For I = 1 To Counter
                stickercount += 1
                Sticker0(stickercount).custnum0 = Trim(custtemparay0(J + 1).custnum0)
                Sticker0(stickercount).name0 = Trim(custtemparay0(J + 1).name0)
                Sticker0(stickercount).first0 = Trim(custtemparay0(J + 1).first0)
                Sticker0(stickercount).contact0 = Trim(custtemparay0(J + 1).contact0)
                Sticker0(stickercount).spare10 = Trim(custtemparay0(J + 1).spare10)
                ' The same address choice used in the post code check decides which address, city
                ' and post code go onto the sticker.
                If Val(custtemparay0(J + 1).add2Tag0) = 0 Then
                    Sticker0(stickercount).add0 = Trim(custtemparay0(J + 1).add0)
                    Sticker0(stickercount).city0 = Trim(custtemparay0(J + 1).city0)
                    Sticker0(stickercount).post0 = Trim(custtemparay0(J + 1).post0)
                Else
                    Sticker0(stickercount).add0 = Trim(custtemparay0(J + 1).Dadd0)
                    Sticker0(stickercount).city0 = Trim(custtemparay0(J + 1).Dcity0)
                    Sticker0(stickercount).post0 = Trim(custtemparay0(J + 1).Dpost0)
                End If
                Sticker0(stickercount).Note0 = NoteLabel.Text
                ' Adding stops once the list reaches 10000 entries, leaving the method before the
                ' pending count and skipped-contacts message are updated.
                If stickercount > 9999 Then
                    MsgBox("More then 10000 sticker reduse list into smaller print jobs !")
                    Exit Sub
                End If
            Next
NextZero:
        Next
        ' Reports how many selected customers were left out for lacking a post code.
        If Jloop > 0 Then MsgBox(Jloop.ToString & " Contacts did not get added to the print buffer as they did not have a Post codes", MsgBoxStyle.SystemModal, "NOTE")
        pendingLabel.Text = stickercount.ToString
        ' Yellow marks that stickers were just added; entering the box, clearing or printing turns
        ' it white again.
        amountBox.BackColor = Color.Yellow
    End Sub

    Private Sub amountBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles amountBox.Enter
        amountBox.BackColor = Color.White
    End Sub

    Private Sub amountBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles amountBox.KeyDown, amountBox.KeyDown, WidthBox.KeyDown, VgapBox.KeyDown, _
        NumColumnsBox.KeyDown, LeftpageBox.KeyDown, pagealineBox.KeyDown, leftMarginBox.KeyDown, RightMarginBox.KeyDown, NameUpDown.KeyDown, AddressUpDown.KeyDown, _
        StartRowBox.KeyDown, StartRowBox.KeyDown, PcodeUpDown.KeyDown, NoteUpDown.KeyDown, NameCombo.KeyDown, PcodeCombo.KeyDown, NoteCombo.KeyDown, AddressCombo.KeyDown, _
        AddressCk.KeyDown, nameck.KeyDown, PcodeRightJustCk.KeyDown, NoteCk.KeyDown, PcodeCk.KeyDown, showboxCk.KeyDown

        ' Enter and Down move focus forward and Up moves it back, wrapping around the form.
        ' Suppressing the key stops the control from also acting on it.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(DirectCast(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub StickerUpDown_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NameUpDown.Enter, PcodeUpDown.Enter, NoteUpDown.Enter, _
                                   AddressUpDown.Enter

        ' Highlights the focused up-down and shows its help text; the Leave handler below restores
        ' the normal colour.
        helpbox.Text = sender.tag
        sender.BackColor = Color.DodgerBlue
    End Sub

    Private Sub StickerUpDown_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NameUpDown.Leave, PcodeUpDown.Leave, NoteUpDown.Leave, _
                                   AddressUpDown.Leave
        sender.BackColor = Color.PaleGoldenrod
    End Sub

    Private Sub bNameCk_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nameck.Enter, AddressCk.Enter, showboxCk.Enter, PcodeCk.Enter, _
           NoteCk.Enter, PcodeRightJustCk.Enter
        ' Marks the focused check box in blue and shows its help.
        sender.ForeColor = Color.Blue
        helpbox.Text = sender.tag
    End Sub

    Private Sub bNameCk_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nameck.Leave, AddressCk.Leave, showboxCk.Leave, PcodeCk.Leave, _
            NoteCk.Leave, PcodeRightJustCk.Leave
        ' Restores the check box text colour when focus leaves.
        sender.ForeColor = RGB(64, 0, 0)
    End Sub

    Private Sub Label9_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label15.MouseEnter, Label16.MouseEnter, Label17.MouseEnter, Label1.MouseEnter
        ' Shows each hooked label's Tag as help text on hover.
        helpbox.Text = sender.tag
    End Sub

    Private Sub noteBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NoteBox.Enter
        ' Attaches the spell checker owned by custInputForm to the note box so typing is checked
        ' as it happens.
        custInputForm.C1Spell1.CheckTyping(NoteBox)
    End Sub

    Private Sub NoteBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NoteBox.KeyDown
        ' Only Up and Down move focus here; Enter is left to the note box itself.
        If e.KeyData = Keys.Down Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(DirectCast(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub fontbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fontbut.Click
        FontDialog1.ShowColor = False
        FontDialog1.AllowScriptChange = False
        FontDialog1.ShowEffects = False
        ' Setting both limits to 16 fixes the size offered in the dialog. Only the chosen face and
        ' style are kept, and the font box is rebuilt at size 12.
        FontDialog1.MaxSize = 16
        FontDialog1.MinSize = 16
        FontDialog1.Font = fontTextBox.Font

        FontDialog1.ScriptsOnly = False

        If FontDialog1.ShowDialog <> DialogResult.Cancel Then
            fontTextBox.Text = FontDialog1.Font.Name
            fontTextBox.Font = FontDialog1.Font
            fontTextBox.Font = New Font(fontTextBox.Text, 12, fontTextBox.Font.Style)

        End If
        ' Runs even when the dialog is cancelled, so the preview always reflects the current font
        ' box.
        setsetings()
        Activate()
        Me.BringToFront()

    End Sub

    Private Sub Stickerform_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape acts as the exit button and F1 opens help, reusing those click handlers with a
        ' dummy sender.
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub printersetupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printersetupBut.Click
        'load Printer Settings
        Dim filen As String = "PhSetup" & computer & ".fil"
        ' Reloads the record, lets the user pick the printer into docketName0, and saves straight
        ' away. Unsaved layout edits on screen are not part of this save.
        Call loadone(filen, 0, 1, 27, compsetupln)
        Call GetDocketPrinter(PhSetup0.docketName0)
        'save Printer Settings
        Call saveone(filen, 0, 1, 27, compsetupln)
    End Sub

    Private Sub printersetupBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printersetupBut.MouseEnter
        ' The hover help also shows the printer name currently held in PhSetup0.
        helpbox.Text = sender.tag & " " & Trim(PhSetup0.docketName0)
    End Sub

End Class
