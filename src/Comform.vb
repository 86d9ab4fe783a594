' Settings and test screen for a docket printer and cash drawer, plus the code that prints an
' invoice docket on that printer. Showing the form copies the port, baud, brand, width, cutter and
' drawer settings from CompSetup0 into the controls, and okbut_Click copies them back; the test
' buttons call okbut_Click first, so a test always runs with what is on screen. Output takes one
' of three routes chosen from the stored port text: SerialPort1 for a serial port, lptPort1 for a
' parallel or V-PORT port (both fed text lines mixed with brand-specific control sequences), or
' PrintDocument1 for the Windows driver, whose PrintPage handler draws whatever the shared doctype
' selects. printtype prints the invoice dockets: escInvoicePrint writes the character stream and
' winInvoicePrint draws the same layout. Both read IvTopRec0 and ivlist0 and use the shared
' counters I, J and H, which the callers reset before each print.
Imports System.Drawing.Printing

Public Class comForm
    Private Sub comForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title shows the working directory followed by the business name.
        Me.Text = CurDir() & "\ Invoices - " & bizName
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub comForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged fires on both show and hide, so the controls are refilled from CompSetup0
        ' only when the form becomes visible, which discards any unsaved edits from an earlier
        ' showing.
        If Me.Visible Then
            ' Docket printing shows as on if either the saved setting is 1 or the invoice form's
            ' checkbox is ticked; okbut_Click later sets both to the same value.
            If (Val(CompSetup0.IDockPrint0) = 1 Or invform.DockPrintCk.Checked) Then
                DocketPrnCk.Checked = True
            Else
                DocketPrnCk.Checked = False
            End If
            ' The first brand option is ticked as the default and replaced when IDocketBrand0 is 1
            ' or 2; okbut_Click maps the three options back to "0", "1" and "2".
            epsonCk.Checked = True
            If Val(CompSetup0.IDocketBrand0) = 1 Then StarCk.Checked = True
            If Val(CompSetup0.IDocketBrand0) = 2 Then CitizenCk.Checked = True
            ' A port stored as "WD" stands for the Windows driver; serial and parallel ports are
            ' stored by name, for example "COM2" or "LPT1".
            If Mid(Trim(CompSetup0.IDocketPort0), 1, 2) = "WD" Then
                PComport.Text = "Windows Driver"
                PBaudRate.Enabled = False
            Else
                ' Any other port blanks the stored driver printer name to a single space, which
                ' Trim in okbut_Click reduces to empty, so choosing Windows Driver later makes
                ' okbut_Click call GetDocketPrinter again.
                CompSetup0.docketName0 = " "
                PComport.Text = Trim(CompSetup0.IDocketPort0)
                ' The baud box only applies to serial ports, so it is disabled for LPT names;
                ' setting PComport.Text above also raises PComport_TextChanged, which applies the
                ' same rule.
                If Mid(UCase(Trim(CompSetup0.IDocketPort0)), 1, 3) = "LPT" Then
                    PBaudRate.Enabled = False
                Else
                    PBaudRate.Enabled = True
                End If
            End If
            PBaudRate.Text = Trim(CompSetup0.IDocketBaud0)
            If CompSetup0.IDCuter0 = "1" Then CuterCk.Checked = True Else CuterCk.Checked = False
            ' The ask option is the default, replaced when IusePrinterOpt0 is 1 or 2.
            ask2printopt.Checked = True
            If Val(CompSetup0.IusePrinterOpt0) = 1 Then paidOnlyopt.Checked = True
            If Val(CompSetup0.IusePrinterOpt0) = 2 Then allPrintopt.Checked = True
            ' Widths outside 30 to 42 characters, including an empty or non-numeric value whose
            ' Val is 0, are reset to 40 in CompSetup0 itself, so the correction stays even if the
            ' form is closed without OK.
            If Val(CompSetup0.DocketWD0) < 30 Or Val(CompSetup0.DocketWD0) > 42 Then
                CompSetup0.DocketWD0 = "40"
            End If
            chrBox.Text = CompSetup0.DocketWD0
            linesBox.Text = Trim(CompSetup0.docLines0)
            pictureBox.Text = Trim(CompSetup0.IDPictSize0)
            If CompSetup0.IDrawPrint0 = "1" Then CashDrawCK.Checked = True Else CashDrawCK.Checked = False
            ' A drawer port of "PS" means the drawer is opened through the docket printer; draw
            ' then sends the command through the docket printer's port.
            If Trim(CompSetup0.IDrawPort0) = "PS" Then
                DrawPort.Text = "Printer Socket"
                DBaudRate.Enabled = False
            Else
                DrawPort.Text = Trim(CompSetup0.IDrawPort0)
                If Mid(UCase(Trim(DrawPort.Text)), 1, 3) = "LPT" Then
                    DBaudRate.Enabled = False
                Else
                    DBaudRate.Enabled = True
                End If
            End If
            DBaudRate.Text = Trim(CompSetup0.IDrawBaud0)
        End If
    End Sub

    ''' <summary>
    ''' Exit only hides the form; edits stay in the controls, but VisibleChanged overwrites them
    ''' from CompSetup0 the next time the form is shown.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' One handler serves many controls: each control's Tag text is shown in helpbox as hover help,
    ''' read late-bound from sender.
    ''' </summary>
    Private Sub okbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles chrBox.MouseEnter, pictureBox.MouseEnter, linesBox.MouseEnter, CuterCk.MouseEnter, helpBut.MouseEnter, testdocbut.MouseEnter, TestDrawBut.MouseEnter, okbut.MouseEnter, texitbut.MouseEnter, PComport.MouseEnter, PBaudRate.MouseEnter, Panel2.MouseEnter, Panel1.MouseEnter, DrawPort.MouseEnter, DocketPrnCk.MouseEnter, DBaudRate.MouseEnter, CashDrawCK.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub PComport_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PComport.Leave
        ' Leaving the port box with Windows Driver typed in calls GetDocketPrinter with
        ' docketName0, the same call the print paths make before reading docketName0 again.
        If UCase(Trim(PComport.Text)) = "WINDOWS DRIVER" Then
            Printing.GetDocketPrinter(CompSetup0.docketName0)
        End If
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' Copies every control back into CompSetup0 and mirrors the docket-print flag onto the
        ' invoice form. testdocbut_Click and DrawBut_Click call it too, so a test always uses the
        ' settings on screen and also keeps them in CompSetup0.
        If DocketPrnCk.Checked Then
            CompSetup0.IDockPrint0 = "1"
            invform.DockPrintCk.Checked = True
        Else
            CompSetup0.IDockPrint0 = "0"
            invform.DockPrintCk.Checked = False
        End If
        ' If more than one brand option were checked, the last matching line wins; with none
        ' checked, IDocketBrand0 keeps its old value.
        If epsonCk.Checked Then CompSetup0.IDocketBrand0 = "0"
        If StarCk.Checked Then CompSetup0.IDocketBrand0 = "1"
        If CitizenCk.Checked Then CompSetup0.IDocketBrand0 = "2"

        ' Windows Driver is stored as "WD"; any other text is stored trimmed as typed, for example
        ' "COM3".
        If UCase(Trim(PComport.Text)) = "WINDOWS DRIVER" Then
            ' The printer is only picked when no driver name is stored, for example after
            ' VisibleChanged blanked it for a non-driver port.
            If Trim(CompSetup0.docketName0) = "" Then Printing.GetDocketPrinter(CompSetup0.docketName0)
            CompSetup0.IDocketPort0 = "WD"
        Else
            CompSetup0.IDocketPort0 = Trim(PComport.Text)
        End If
        CompSetup0.IDocketBaud0 = Trim(PBaudRate.Text)

        If CuterCk.Checked Then
            CompSetup0.IDCuter0 = "1"
        Else
            CompSetup0.IDCuter0 = "0"
        End If
        ' The three print options map to "0", "1" and "2", the same values VisibleChanged reads
        ' back.
        If ask2printopt.Checked Then CompSetup0.IusePrinterOpt0 = "0"
        If paidOnlyopt.Checked Then CompSetup0.IusePrinterOpt0 = "1"
        If allPrintopt.Checked Then CompSetup0.IusePrinterOpt0 = "2"
        ' The width is clamped again on save: "45" becomes "40" and "36" is kept.
        CompSetup0.DocketWD0 = Trim(chrBox.Text)
        If Val(CompSetup0.DocketWD0) < 30 Or Val(CompSetup0.DocketWD0) > 42 Then
            CompSetup0.DocketWD0 = "40"
        End If
        ' Val drops any non-numeric tail, so "5 lines" is saved as "5" and "abc" as "0".
        CompSetup0.docLines0 = Val(linesBox.Text).ToString
        ' The picture size is upper-cased so that "full" matches the "FULL" test in the drawing
        ' code.
        CompSetup0.IDPictSize0 = UCase(Trim(pictureBox.Text))
        If CashDrawCK.Checked Then CompSetup0.IDrawPrint0 = "1" Else CompSetup0.IDrawPrint0 = "0"
        ' "Printer Socket" is stored as "PS"; other drawer ports are stored upper-cased.
        If UCase(Trim(DrawPort.Text)) = "PRINTER SOCKET" Then
            CompSetup0.IDrawPort0 = "PS"
        Else
            CompSetup0.IDrawPort0 = UCase(Trim(DrawPort.Text))
        End If
        CompSetup0.IDrawBaud0 = Trim(DBaudRate.Text)
        ' Only a click on OK closes the form; the test buttons pass their own sender, whose Name
        ' differs, so the form stays open for further tests.
        If sender.name = okbut.Name Then Me.Hide()
    End Sub

    Private Sub testdocbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testdocbut.Click
        ' Prints a test docket on the configured docket printer. Any runtime error jumps to err2,
        ' which reports it and closes the port that the settings point to.
        On Error GoTo err2
        ' Saves the on-screen settings first, so every branch below reads current values from
        ' CompSetup0.
        okbut_Click(sender, e)
        ' PL is the docket width in characters, already clamped to 30..42 by okbut_Click; it sets
        ' the length of each rule and where each padded line is cut.
        Dim PL As Integer = Val(CompSetup0.DocketWD0)
        'com port
        If Mid(CompSetup0.IDocketPort0, 1, 3) = "COM" And CompSetup0.IDocketBaud0 <> "V-PORT" Then
            ' A COM port whose baud is "V-PORT" is not opened as serial; it falls through to the
            ' lptPort1 branch, whose test accepts V-PORT.
            setComPort(CompSetup0.IDocketPort0, CompSetup0.IDocketBaud0)
            SerialPort1.Open()
            ' Every brand gets the same first sequence; each later write is chosen by
            ' IDocketBrand0, so brand codes 0, 1 and 2 each receive their own set of sequences
            ' around the text lines.
            SerialPort1.Write(Chr(27) & "@")
            If CompSetup0.IDocketBrand0 = "0" Then SerialPort1.WriteLine(Chr(28) & "p" & Chr(1) & Chr(0))
            If CompSetup0.IDocketBrand0 = "1" Then SerialPort1.WriteLine(Chr(27) & Chr(28) & "p" & Chr(1) & Chr(0))
            If CompSetup0.IDocketBrand0 = "0" Then SerialPort1.Write(Chr(27) & "!" & Chr(24))
            If CompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) & "h1")
            If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) & "a" & Chr(1))
            If CompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) & Chr(29) & "a" & Chr(1))
            SerialPort1.WriteLine("MY BUSINESS NAME")
            ' A rule of PL underscores, for example 40 underscores on a 40-character docket.
            SerialPort1.WriteLine("_".PadRight(PL, "_"))
            If CompSetup0.IDocketBrand0 = "0" Then SerialPort1.Write(Chr(27) & "!" & Chr(0))
            If CompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) & "h" & Chr(0))
            If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) & "a" & Chr(0))
            If CompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) & Chr(29) & "a" & Chr(0))
            ' Each brand has one sequence written before the bold data line and another after it,
            ' chosen the same way as above.
            If CompSetup0.IDocketBrand0 = "0" Then SerialPort1.Write(Chr(27) & "!" & Chr(8))
            If CompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) & "E")
            If CompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) & "E" & Chr(1))
            ' Mid(text & Space(PL), 1, PL) pads short text and cuts long text to exactly PL
            ' characters; with PL 32, " Data Line bold" (15 characters) gains 17 trailing spaces.
            SerialPort1.WriteLine(Mid(" " & Space(PL), 1, PL))
            SerialPort1.WriteLine(Mid(" Data Line bold" & Space(PL), 1, PL))
            If CompSetup0.IDocketBrand0 = "0" Then SerialPort1.Write(Chr(27) & "!" & Chr(0))
            If CompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) & "F")
            If CompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) & "E" & Chr(0))
            SerialPort1.WriteLine(Mid(" Last line printed" & Space(PL), 1, PL))

            ' docLines0 sets how many feed lines follow the last printed line; 0 or an empty value
            ' prints none. H is a shared variable that the other feed loops also use.
            For H = 1 To Val(CompSetup0.docLines0)
                SerialPort1.WriteLine(" Feed Line " & H.ToString & " (normally a Blank)")
            Next

            ' The cut sequence is sent only when the cutter option is on, and then only for brand
            ' codes 0, 1 or 2.
            If CompSetup0.IDCuter0 = "1" Then
                If CompSetup0.IDocketBrand0 = "0" Then SerialPort1.WriteLine(Chr(29) & "VB")
                If CompSetup0.IDocketBrand0 = "1" Then SerialPort1.WriteLine(Chr(27) & "d1")
                If CompSetup0.IDocketBrand0 = "2" Then SerialPort1.WriteLine(Chr(27) & "V" & Chr(1))
            End If
            ' The port is closed here when printing succeeds; on error, err2 closes it instead.
            SerialPort1.Close()
            Me.Cursor = Cursors.Default
            ' Exit Sub keeps the serial path from also running the driver and LPT branches below.
            Exit Sub
        End If

        'windows driver
        If Mid(Trim(CompSetup0.IDocketPort0), 1, 2) = "WD" Then
            Me.Cursor = Cursors.WaitCursor
            alinex = 1 : aliney = 1
            ' The driver page is drawn by PrintDocument1_PrintPage, so the printer name and the
            ' shared state that it reads are set before Print.
            PrintDocument1.PrinterSettings.PrinterName = Trim(CompSetup0.docketName0)
            'check the docket driver is installed still. Causes error half way thru the print.
            If PrintDocument1.DefaultPageSettings.PrintableArea.Width > 350 Then
                ' When the printable width is above 350 units, GetDocketPrinter is called again
                ' and the name reapplied before any page is drawn.
                Printing.GetDocketPrinter(CompSetup0.docketName0)
                PrintDocument1.PrinterSettings.PrinterName = Trim(CompSetup0.docketName0)
            End If
            J = 0 : I = 0
            temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
            ' doctype 1 makes PrintDocument1_PrintPage draw the test docket with PrinttestWin.
            doctype = 1
            PrintDocument1.Print()
            Me.Cursor = Cursors.Default
        Else 'LPT port
            If Mid(CompSetup0.IDocketPort0, 1, 3) = "LPT" Or CompSetup0.IDocketBaud0 = "V-PORT" Then
                ' Parallel ports, and any port marked V-PORT, are written through lptPort1 with
                ' the port name upper-cased; the sequences and lines match the serial branch one
                ' for one.
                lptPort1.Port = UCase(Trim(CompSetup0.IDocketPort0))
                lptPort1.Open()
                lptPort1.Write(Chr(27) & "@")
                If CompSetup0.IDocketBrand0 = "0" Then lptPort1.WriteLine(Chr(28) & "p" & Chr(1) & Chr(0))
                If CompSetup0.IDocketBrand0 = "1" Then lptPort1.WriteLine(Chr(27) & Chr(28) & "p" & Chr(1) & Chr(0))
                If CompSetup0.IDocketBrand0 = "0" Then lptPort1.Write(Chr(27) & "!" & Chr(24))
                If CompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & "h1")
                If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) & "a" & Chr(1))
                If CompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & Chr(29) & "a" & Chr(1))
                lptPort1.WriteLine("MY BUSINESS NAME")
                lptPort1.WriteLine("_".PadRight(PL, "_"))
                If CompSetup0.IDocketBrand0 = "0" Then lptPort1.Write(Chr(27) & "!" & Chr(0))
                If CompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & "h" & Chr(0))
                If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) & "a" & Chr(0))
                If CompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & Chr(29) & "a" & Chr(0))
                If CompSetup0.IDocketBrand0 = "0" Then lptPort1.Write(Chr(27) & "!" & Chr(8))
                If CompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & "E")
                If CompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) & "E" & Chr(1))
                lptPort1.WriteLine(Mid(" " & Space(PL), 1, PL))
                lptPort1.WriteLine(Mid(" Data Line bold" & Space(PL), 1, PL))
                If CompSetup0.IDocketBrand0 = "0" Then lptPort1.Write(Chr(27) & "!" & Chr(0))
                If CompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & "F")
                If CompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) & "E" & Chr(0))
                lptPort1.WriteLine(Mid(" Last line printed" & Space(PL), 1, PL))

                For H = 1 To Val(CompSetup0.docLines0)
                    lptPort1.WriteLine(" Feed Line " & H.ToString & " (normally a Blank)")
                Next

                If CompSetup0.IDCuter0 = "1" Then
                    If CompSetup0.IDocketBrand0 = "0" Then lptPort1.WriteLine(Chr(29) & "VB")
                    If CompSetup0.IDocketBrand0 = "1" Then lptPort1.WriteLine(Chr(27) & "d1")
                    If CompSetup0.IDocketBrand0 = "2" Then lptPort1.WriteLine(Chr(27) & "V" & Chr(1))
                End If
                lptPort1.Close()
                Me.Cursor = Cursors.Default
            End If
        End If
        ' A port that matches none of COM, WD, LPT or V-PORT prints nothing and ends here without
        ' a message.
        Exit Sub
' The handler chooses which port to close from the settings, not from where the error happened;
' for V-PORT only lptPort1 is closed.
err2:   MsgBox("There was an error writing to " & CompSetup0.IDocketPort0, MsgBoxStyle.Critical, "Print Error")
        If InStr(Mid(CompSetup0.IDocketPort0, 1, 3), "COM") Then
            If CompSetup0.IDocketBaud0 <> "V-PORT" Then SerialPort1.Close()
        End If
        If InStr(Mid(CompSetup0.IDocketPort0, 1, 3), "LPT") Or CompSetup0.IDocketBaud0 = "V-PORT" Then lptPort1.Close()
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub DrawBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestDrawBut.Click
        ' Saves the screen settings, then tries to open the cash drawer with them.
        okbut_Click(sender, e)
        draw()
    End Sub

    Sub draw()
        ' Sends the drawer-open command. A serial drawer port gets it directly; a drawer port of
        ' "PS" sends it through the docket printer's own route. Errors go to err2.
        On Error GoTo err2
        If Mid(CompSetup0.IDrawPort0, 1, 3) = "COM" Then
            ' A serial drawer uses its own port and baud, not the docket printer's.
            setComPort(CompSetup0.IDrawPort0, CompSetup0.IDrawBaud0)
            SerialPort1.Open()
            ' Six "U" characters go out before the brand's command; brand 1 gets a single Chr(7),
            ' and brands 0 and 2 get a longer sequence.
            SerialPort1.Write("UUUUUU")
            If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) & "p" & Chr(0) & Chr(25) & Chr(150))
            If CompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(7))
            SerialPort1.Close()
            Exit Sub
        End If
        If Mid(Trim(CompSetup0.IDrawPort0), 1, 2) = "PS" Then
            'open the draw through the windows driver
            If CompSetup0.IDocketPort0 = "WD" Then
                Me.Cursor = Cursors.WaitCursor
                PrintDocument1.PrinterSettings.PrinterName = Trim(CompSetup0.docketName0)
                ' This is the same printable-width check as in testdocbut_Click.
                If PrintDocument1.DefaultPageSettings.PrintableArea.Width > 350 Then
                    Printing.GetDocketPrinter(CompSetup0.docketName0)
                    PrintDocument1.PrinterSettings.PrinterName = Trim(CompSetup0.docketName0)
                End If
                ' doctype 0 makes PrintDocument1_PrintPage draw nothing and only reset I, so Print
                ' sends a page with no text to the driver.
                doctype = 0
                PrintDocument1.Print()
                Me.Cursor = Cursors.Default
            End If
            ' For a docket printer on a real serial port, the port is opened with the docket
            ' settings, only the brand's drawer command is sent, and the port is closed.
            If Mid(CompSetup0.IDocketPort0, 1, 3) = "COM" And CompSetup0.IDocketBaud0 <> "V-PORT" Then
                setComPort(CompSetup0.IDocketPort0, CompSetup0.IDocketBaud0)
                SerialPort1.Open()
                If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) & "p" & Chr(0) & Chr(25) & Chr(150))
                If CompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(7))
                SerialPort1.Close()
                Exit Sub
            End If
            ' For a docket printer on LPT or V-PORT, the command goes through lptPort1 with the
            ' port name upper-cased.
            If Mid(CompSetup0.IDocketPort0, 1, 3) = "LPT" Or CompSetup0.IDocketBaud0 = "V-PORT" Then
                lptPort1.Port = UCase(Trim(CompSetup0.IDocketPort0))
                lptPort1.Open()
                If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) & "p" & Chr(0) & Chr(24) & Chr(150))
                If CompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(7))
                lptPort1.Close()
                Exit Sub
            End If
        End If
        Exit Sub
' err2 names the drawer port in its message, then closes each port named by the docket and drawer
' settings, since the failure may have come from either one.
err2:   MsgBox("There was an error Openning Draw to " & CompSetup0.IDrawPort0, MsgBoxStyle.Critical, "Print Error")
        If Mid(CompSetup0.IDocketPort0, 1, 3) = "LPT" Or CompSetup0.IDocketBaud0 = "V-PORT" Then lptPort1.Close()
        If InStr(Mid(CompSetup0.IDocketPort0, 1, 3), "COM") Then
            If CompSetup0.IDocketBaud0 <> "V-PORT" Then SerialPort1.Close()
        End If
        If InStr(Mid(CompSetup0.IDrawPort0, 1, 3), "COM") Then
            If CompSetup0.IDrawBaud0 <> "V-PORT" Then SerialPort1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Points SerialPort1 at a port and baud before Open. The docket and drawer paths share
    ''' SerialPort1, so each path calls this first. Val turns "9600" into 9600, while an empty or
    ''' non-numeric baud gives 0, which SerialPort rejects with an exception.
    ''' </summary>
    Sub setComPort(ByVal PortName As String, ByVal BaudRate As String)
        SerialPort1.PortName = PortName
        SerialPort1.BaudRate = Val(BaudRate)
    End Sub

    Private Sub PComport_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PComport.TextChanged
        ' Keeps the baud box enabled only when the port text is neither Windows Driver nor an LPT
        ' name: for example, enabled for "COM1" and disabled for "lpt2".
        If UCase(Trim(PComport.Text)) = "WINDOWS DRIVER" Or Mid(UCase(Trim(PComport.Text)), 1, 3) = "LPT" Then
            PBaudRate.Enabled = False
        Else
            PBaudRate.Enabled = True
        End If

    End Sub

    Private Sub DrawPort_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DrawPort.TextChanged
        ' The same rule for the drawer: the baud box is disabled for Printer Socket and for LPT
        ' names.
        If UCase(Trim(DrawPort.Text)) = "PRINTER SOCKET" Or Mid(UCase(Trim(DrawPort.Text)), 1, 3) = "LPT" Then
            DBaudRate.Enabled = False
        Else
            DBaudRate.Enabled = True
        End If
    End Sub

    Private Sub DBaudRate_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBaudRate.EnabledChanged
        ' The caption label follows the baud box, so disabling the box also greys its label.
        Label7.Enabled = DBaudRate.Enabled
    End Sub

    Private Sub PBaudRate_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBaudRate.EnabledChanged
        Label3.Enabled = PBaudRate.Enabled
    End Sub


    Sub printtype()
        ' Prints the current invoice copys times on the docket printer, choosing the route from
        ' the stored port as testdocbut_Click does. printToT holds a message box result, and 6 is
        ' the Yes value, so prices are shown unless the question is asked and answered No.
        printToT = 6
        ' The question appears only when AskAmounts0 is "1"; escInvoicePrint and winInvoicePrint
        ' read printToT to choose between price columns and a description heading.
        If CompSetup0.AskAmounts0 = "1" Then
            'qty A/T tot
            printToT = MsgBox("Do you wish to show Item Prices on Invoice?" & vbCr & vbCr & _
                                "Note this message can be turned off in setup", _
                                MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Print Invoice")
        End If
        Dim n As Integer

        'com port
        If Mid(CompSetup0.IDocketPort0, 1, 3) = "COM" And CompSetup0.IDocketBaud0 <> "V-PORT" Then
            ' For a serial docket printer, the port is opened and closed around each copy; Finally
            ' closes it even when escInvoicePrint throws, and the exception then leaves printtype.
            ' A copys of 0 prints nothing.
            setComPort(CompSetup0.IDocketPort0, CompSetup0.IDocketBaud0)
            For n = 1 To copys
                SerialPort1.Open()
                Try
                    ' SerialPort1 is passed as the output object; escInvoicePrint only calls Write
                    ' and WriteLine on it.
                    escInvoicePrint(SerialPort1)
                Finally
                    SerialPort1.Close()
                End Try
            Next
            Exit Sub
        End If

        'windows driver
        If Mid(Trim(CompSetup0.IDocketPort0), 1, 2) = "WD" Then
            Me.Cursor = Cursors.WaitCursor
            PrintDocument1.PrinterSettings.PrinterName = Trim(CompSetup0.docketName0)
            'check the docket driver is installed still. Causes error half way thru the print.
            If PrintDocument1.DefaultPageSettings.PrintableArea.Width > 350 Then
                Printing.GetDocketPrinter(CompSetup0.docketName0)
                PrintDocument1.PrinterSettings.PrinterName = Trim(CompSetup0.docketName0)
            End If
            alinex = 1 : aliney = 1
            ' doctype 2 sends each page to winInvoicePrint.
            doctype = 2
            For n = 1 To copys
                ' Counters and totals are zeroed before every copy, because winInvoicePrint starts
                ' each page from I = 0 and adds to it as it draws.
                J = 0 : I = 0
                temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
                PrintDocument1.Print()
            Next
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'LPT port
        If Mid(CompSetup0.IDocketPort0, 1, 3) = "LPT" Or CompSetup0.IDocketBaud0 = "V-PORT" Then
            ' LPT and V-PORT printers get the same stream as the serial path through lptPort1,
            ' with one open and close per copy.
            lptPort1.Port = UCase(Trim(CompSetup0.IDocketPort0))
            For n = 1 To copys
                lptPort1.Open()
                escInvoicePrint(lptPort1)
                lptPort1.Close()
            Next
        End If
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Draws the single page of each driver print. doctype, set by the caller, picks the
        ' content: 0 draws nothing and resets I, 1 draws the test docket and 2 the invoice.
        ' HasMorePages is always False, so a docket never runs to a second page.
        If doctype = 0 Then I = 0
        If doctype = 1 Then PrinttestWin(e)
        If doctype = 2 Then winInvoicePrint(e)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Draws the test docket for the Windows driver: an optional logo, a business name line, a
    ''' rule, two text lines and the feed lines, each placed by a running y in LogoTop.
    ''' </summary>
    Sub PrinttestWin(ByVal e)
        Dim al As Integer = 0
        Dim LogoTop As Integer
        Dim PL As Integer = Val(CompSetup0.DocketWD0)
        Dim C As String = " "
        ' PL here is not the width but a narrowing offset. Widths under 40 (after 0 to 29 become
        ' 40) set PL to 40 and al to 20, so a 32-character docket draws the rule to 250 and the
        ' full logo 240 wide; widths of 40 or more use 0 and draw to 290.
        If PL < 30 Then PL = 40
        If PL < 40 Then
            PL = 40 : al = 20
        Else
            PL = 0 : al = 0
        End If
        ' J is the logo's width over its height from HEAD0(17), and each logo height is its width
        ' divided by J: a 200 by 100 logo gives J = 2, so the 140-wide half logo is 70 high. A
        ' size that matches none of the five choices draws no logo and leaves LogoTop at 0.
        J = Val(Trim(HEAD0(17).width0)) / Val(Trim(HEAD0(17).height0))
        'print logo if there
        If Trim(CompSetup0.IDPictSize0) = "FULL" Then
            LogoTop = (280 - PL) / J
            listForm.PrintImage(e, LogoImage, 1, 1, 280 - PL, LogoTop)
        End If
        ' The smaller sizes start at a fixed x that moves left by al on narrow paper; the 1/3
        ' logo, for example, starts at 90, or at 70 on narrow paper.
        If Trim(CompSetup0.IDPictSize0) = "2/3" Then
            LogoTop = 186 / J
            listForm.PrintImage(e, LogoImage, 48 - al, 1, 186, LogoTop)
        End If
        If Trim(CompSetup0.IDPictSize0) = "1/2" Then
            LogoTop = 140 / J
            listForm.PrintImage(e, LogoImage, 70 - al, 1, 140, LogoTop)
        End If
        If Trim(CompSetup0.IDPictSize0) = "1/3" Then
            LogoTop = 105 / J
            listForm.PrintImage(e, LogoImage, 90 - al, 1, 105, LogoTop)
        End If
        If Trim(CompSetup0.IDPictSize0) = "1/4" Then
            LogoTop = 70 / J
            listForm.PrintImage(e, LogoImage, 105 - al, 1, 70, LogoTop)
        End If
        PFontName = "Arial"
        ' Narrow dockets get the name line at 12 points and wide ones at 14.
        If PL = 40 Then PFontSize = 12 Else PFontSize = 14
        ' From here, LogoTop is the running y: 10 below the logo for the name, 25 more for the
        ' rule, then 10 and 15 for the two text lines.
        LogoTop = LogoTop + 10
        PrintText(e, "MY BUSINESS NAME", 40 - al, LogoTop, True)
        PDrawWidth = 1.5
        LogoTop = LogoTop + 25
        PrintLine(e, 0, LogoTop, 290 - PL, LogoTop)
        PFontSize = 10
        LogoTop = LogoTop + 10
        PrintText(e, "Data Line", 1, LogoTop, True)
        LogoTop = LogoTop + 15
        PrintText(e, "Last Line Printed", 1, LogoTop, True)
        ' J is reused as the loop counter, so its ratio value is gone after this. Feed line n is
        ' drawn 15n below the last text line; with 3 feed lines they fall at 15, 30 and 45.
        For J = 1 To Val(CompSetup0.docLines0)
            PrintText(e, "Feed Line " & J.ToString & " (normally a Blank line)", 1, 15 * J + LogoTop, True)
        Next
    End Sub


    Sub escInvoicePrint(ByVal e)
        ' Writes one invoice docket to e, which is SerialPort1 or lptPort1, as text lines mixed
        ' with control sequences picked by IDocketBrand0. Lines are padded or cut to PL
        ' characters, long descriptions and notes are wrapped by linefix, and the shared Rub
        ' serves as the line buffer throughout.
        Dim del As String
        Dim amto As Double
        Dim PL As Integer = Val(CompSetup0.DocketWD0)
        del = ""
        ' Widths under 30 fall back to 40; the upper limit comes from the 30..42 check in
        ' okbut_Click.
        If PL < 30 Then PL = 40
        e.Write(Chr(27) & "@")
        If CompSetup0.IDocketBrand0 = "0" Then e.WriteLine(Chr(28) & "p" & Chr(1) & Chr(0))
        If CompSetup0.IDocketBrand0 = "1" Then e.WriteLine(Chr(27) & Chr(28) & "p" & Chr(1) & Chr(0))
        If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(24))
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "h1")
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "E")
        If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "a" & Chr(1))
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & Chr(29) & "a" & Chr(1))
        e.WriteLine(Trim(HEAD0(1).textdata0))
        If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(0))
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "h" & Chr(0))
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "F")
        e.WriteLine(Trim(HEAD0(2).textdata0))
        e.WriteLine(Trim(HEAD0(3).textdata0))
        e.WriteLine(Trim(HEAD0(4).textdata0))
        e.WriteLine(Trim(HEAD0(5).textdata0))
        If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(8))
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "E")
        e.WriteLine("_".PadRight(PL, "_"))
        ' del, passed to InvoiceStatus, is used later as the first word of the date line and of
        ' some balance lines.
        listForm.InvoiceStatus(del)
        ' The invoice number line joins the shared Rub, the prefix and record number, then the
        ' account number.
        e.WriteLine(Rub & " " & IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & "  Act.-" & Trim(IvTopRec0.Actnum0))
        e.WriteLine("_".PadRight(PL, "_"))
        If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(0))
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "F")
        ' The customer name includes the first name only when one is stored.
        If Trim(IvTopRec0.first0) = "" Then
            e.WriteLine(Mid(Trim(IvTopRec0.name0) & Space(PL), 1, PL))
        Else
            e.WriteLine(Mid(Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0) & Space(PL), 1, PL))
        End If
        ' An add2tag0 of 0 prints the main address; any other number prints the D-prefixed second
        ' address fields instead.
        If Val(IvTopRec0.add2tag0) = 0 Then
            e.WriteLine(Mid(Trim(IvTopRec0.add0) & Space(PL), 1, PL))
            e.WriteLine(Mid(Trim(IvTopRec0.city0) & " " & Trim(IvTopRec0.post0) & Space(PL), 1, PL))
        Else
            e.WriteLine(Mid(Trim(IvTopRec0.Dadd0) & Space(PL), 1, PL))
            e.WriteLine(Mid(Trim(IvTopRec0.Dcity0) & " " & Trim(IvTopRec0.Dpost0) & Space(PL), 1, PL))
        End If
        'do the hire and/oor quote and laybuy and/or invoice
        e.WriteLine(Mid(del & " Date = " & IvTopRec0.IDay0 & datedash0 & IvTopRec0.IMonth0 & datedash0 & IvTopRec0.IYear0 & Space(PL), 1, PL))
        ' A Sales Rep line is printed only when the user slot given by Staff0 has a name; Val of
        ' an empty Staff0 picks slot 0.
        If Trim(User0(Val(IvTopRec0.Staff0)).username0) <> "" Then e.WriteLine(Mid("Sales Rep = " & Trim(User0(Val(IvTopRec0.Staff0)).username0) & Space(PL), 1, PL))
        ' The order reference line is printed only when order0 has text, labelled with
        ' InvOrderName0.
        If Trim(IvTopRec0.order0) <> "" Then e.WriteLine(Mid(Trim(AllSetup0.InvOrderName0) & " = " & Trim(IvTopRec0.order0) & Space(PL), 1, PL))
        If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(8))
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "E")
        e.WriteLine("_".PadRight(PL, "_"))
        'do parts 
        If printToT = 6 Then
            If PL < 39 Then
                If CompSetup0.printunitwithTax0 = "1" Then
                    e.WriteLine(Mid("Qty.       Each+  tax      Price" & Space(PL), 1, PL))
                Else
                    e.WriteLine(Mid("Qty.       xUnit  tax      Price" & Space(PL), 1, PL))
                End If
            Else
                If CompSetup0.printunitwithTax0 = "1" Then
                    e.WriteLine(Mid("Qty.       Each+   Unit/tax      Price" & Space(PL), 1, PL))
                Else
                    e.WriteLine(Mid("Qty.       xUnit   Unit/tax      Price" & Space(PL), 1, PL))
                End If
            End If
        Else
            e.WriteLine(Mid("Qty.       Description" & Space(PL), 1, PL))
        End If
        e.WriteLine("_".PadRight(PL, "_"))
        If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(0))
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "F")
        ' One pass for each invoice line up to PageLen0: the description is written first through
        ' linefix, then an optional row with quantity and amounts.
        For J = 1 To Val(IvTopRec0.PageLen0)
            ' When printNoPart0 is "1", lines with a FileName0 or a part number starting with ">"
            ' print only the name. When it is off, those lines print the trimmed part number, two
            ' spaces and the name. Other lines join the part number and name as stored, with no
            ' separator.
            If CompSetup0.printNoPart0 = "1" Then
                If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                    Rub = RTrim(ivlist0(J).partname0)
                    linefix(e, Rub, PL)
                Else
                    Rub = RTrim(ivlist0(J).partnum0 + ivlist0(J).partname0)
                    linefix(e, Rub, PL)
                End If
            Else
                If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                    Rub = RTrim(Trim(ivlist0(J).partnum0) + "  " + ivlist0(J).partname0)
                    linefix(e, Rub, PL)
                Else
                    Rub = RTrim(ivlist0(J).partnum0 + ivlist0(J).partname0)
                    linefix(e, Rub, PL)
                End If
            End If
            ' Amounts are read fresh for each line into shared variables. tax comes from GetTaxF;
            ' A is sell less tax per unit, B is that times qty, C is the tax to two places, D is
            ' sell times qty in currency format and sel is the plain sell price.
            sell = Val(ivlist0(J).Sell0)
            TaxPer = Val(ivlist0(J).tax0)
            cost = Val(ivlist0(J).cost0)
            nogst = Val(ivlist0(J).TaxBeforMarkup0)
            qty = Val(ivlist0(J).Qty0)
            ' A quantity that Val reads as 0 counts as 1 unless the text is exactly "0": a blank
            ' or non-numeric Qty0 gives 1, while "0" stays 0.
            If qty = 0 And Trim(ivlist0(J).Qty0) <> "0" Then qty = 1
            tax = GetTaxF(cost, sell, TaxPer, nogst)
            A = CY & Format(sell - tax, CF)
            B = CY & Format((sell - tax) * qty, CF)
            C = Format(tax, "0.00")
            D = Format(sell * qty, "c")
            sel = CY & Format(sell, CF)
            ' The quantity column is 6 characters, left-aligned, or blank when noPrintQty0 is "1".
            If CompSetup0.noPrintQty0 <> "1" Then
                Rub = Trim(ivlist0(J).Qty0).PadRight(6)
            Else
                Rub = Space(6)
            End If
            ' Amounts go on the row when prices are shown, and always for lines whose part number
            ' starts with "-", but never when Sell0 is 0.
            If (printToT = 6 Or Mid(ivlist0(J).partnum0, 1, 1) = "-") AndAlso Val(ivlist0(J).Sell0) <> 0 Then
                If Not (UCase(Mid(ivlist0(J).partnum0, 1, 9)) = "- TOTAL -" Or _
                        UCase(Mid(ivlist0(J).partnum0, 1, 13)) = "- SUB-TOTAL -") Then
                    ' Ordinary lines add the unit price and tax columns. For PL 40, a quantity of
                    ' "2" padded to 6, an 11-wide unit price, a 10-wide tax and a 13-wide total
                    ' give exactly 40 characters.
                    If PL < 39 Then
                        If CompSetup0.printunitwithTax0 = "1" Then
                            Rub = Rub + sel.PadLeft(10)
                        Else
                            Rub = Rub + A.PadLeft(10)
                        End If
                        Rub = Rub + Val(ivlist0(J).tax0).ToString.PadLeft(4)
                    Else
                        If CompSetup0.printunitwithTax0 = "1" Then
                            Rub = Rub + sel.PadLeft(11)
                        Else
                            Rub = Rub + A.PadLeft(11)
                        End If
                        ' On wide dockets, the tax column holds the tax amount C when
                        ' PrintTaxPrice0 is "1", and otherwise the rate with "%", such as "15%";
                        ' narrow dockets print the rate without "%".
                        If CompSetup0.PrintTaxPrice0 = "1" Then
                            Rub = Rub + C.PadLeft(10)
                        Else
                            Rub = Rub + (Val(ivlist0(J).tax0).ToString + "%").PadLeft(10)
                        End If
                    End If
                End If
                ' Subtotal and total lines replace the whole row with one amount right-aligned to
                ' PL (cost0 when printing ex-tax, Sell0 otherwise), so their quantity is dropped.
                If Not (UCase(Mid(ivlist0(J).partnum0, 1, 9)) = "- TOTAL -" Or _
                        UCase(Mid(ivlist0(J).partnum0, 1, 13)) = "- SUB-TOTAL -") Then
                    If CompSetup0.printExTax0 = "1" Then
                        Rub = Rub + B.PadLeft(13)
                    Else 'tax
                        Rub = Rub + D.PadLeft(13)
                    End If
                Else
                    If CompSetup0.printExTax0 = "1" Then
                        Rub = Format(Val(ivlist0(J).cost0), CF).PadLeft(PL)
                    Else
                        Rub = Format(Val(ivlist0(J).Sell0), "c").PadLeft(PL)
                    End If
                End If
            End If
            ' The row is written only when the line has a price or a quantity other than 1: a
            ' text-only line with a blank quantity and no price gets qty 1 and no row, while a "0"
            ' quantity still prints its row.
            If Val(ivlist0(J).Sell0) <> 0 Or qty <> 1 Then
                If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(8))
                If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "E")
                e.WriteLine(Mid(Rub & Space(PL), 1, PL))
                If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(0))
                If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "F")
            End If
        Next
        ' Loyalty points are shown when the customer record has them turned on: the balance for a
        ' paid invoice, or for other invoices the balance plus this invoice's points once paid.
        ' The unpaid text is padded to 40 before the usual cut to PL.
        If custrec0.pointYN0 = "1" Then
            If IvTopRec0.Stat0 = "P" Then
                If PL < 39 Then
                    Rub = ("Accrued Points = " & Trim(custrec0.pointBAL0)).PadRight(PL)
                Else
                    Rub = ("Accrued Loyalty Points = " & Trim(custrec0.pointBAL0)).PadRight(PL)
                End If
            Else
                Rub = ("Lty Points=" & Trim(custrec0.pointBAL0) & "+" & Trim(IvTopRec0.pointBAL0) & " When Paid").PadRight(40)
            End If
            e.WriteLine(Mid(Rub & Space(PL), 1, PL))
        End If
        If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(8))
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "E")
        e.WriteLine("_".PadRight(PL, "_"))
        ' Three totals are right-aligned to PL, each amount padded to 13. The ex-tax figure is
        ' invTotal0 less invtaxtot0, so 115 and 15 give 100; the tax and the full total follow.
        Rub = ("Ex-" & taxL & " Total = " & Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency").PadLeft(13)).PadLeft(PL)
        e.WriteLine(Mid(Rub & Space(PL), 1, PL))
        Rub = (taxL & " Total = " & Format(Val(IvTopRec0.invtaxtot0), "currency").PadLeft(13)).PadLeft(PL)
        e.WriteLine(Mid(Rub & Space(PL), 1, PL))
        Rub = ("Total With " & taxL & " = " & Format(Val(IvTopRec0.invTotal0), "currency").PadLeft(13)).PadLeft(PL)
        e.WriteLine(Mid(Rub & Space(PL), 1, PL))
        ' A paid invoice shows the full total as paid and 0 outstanding. A part-paid one shows
        ' PartPaid0 and the total less it (115 and 40 give 75), labelled Outstanding for statuses
        ' L, H, N, J and B. Any other invoice gets a single del Total line; PartPaid0 is 0 there,
        ' so the amount is the full total.
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
            If IvTopRec0.Stat0 = "P" Then
                Rub = ("Paid Amount = " & Format(Val(IvTopRec0.invTotal0), "currency").PadLeft(13)).PadLeft(PL)
                e.WriteLine(Mid(Rub & Space(PL), 1, PL))
                Rub = ("Outstanding Total = " & Format(0, "currency").PadLeft(13)).PadLeft(PL)
            Else
                Rub = ("Paid Amount = " & Format(Val(IvTopRec0.PartPaid0), "currency").PadLeft(13)).PadLeft(PL)
                e.WriteLine(Mid(Rub & Space(PL), 1, PL))
                If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                    Rub = "Outstanding Total = "
                Else
                    Rub = del + " Total = "
                End If
                Rub = (Rub + Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency").PadLeft(13)).PadLeft(PL)

            End If
            e.WriteLine(Mid(Rub & Space(PL), 1, PL))
        Else
            Rub = (del & " Total = " & Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency").PadLeft(13)).PadLeft(PL)
            e.WriteLine(Mid(Rub & Space(PL), 1, PL))
        End If
        e.WriteLine("_".PadRight(PL, "_"))
        ' Payment terms are printed for statuses N, H, L and J: a term over 6 prints the count,
        ' such as "PAYMENT TERMS 30 DAYS", while 6 or fewer, or a blank term, prints DUE NOW.
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            Rub = "PAYMENT TERMS "
            If Val(IvTopRec0.term0) > 6 Then
                Rub = Rub + Trim(IvTopRec0.term0) + " DAYS"
            Else
                Rub = Rub + "DUE NOW"
            End If
            e.WriteLine(Mid(Rub & Space(PL), 1, PL))
        End If
        If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(0))
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "F")
        ' The two invoice notes are wrapped by linefix, so each takes one or two full-width lines.
        linefix(e, Trim(CompSetup0.invnote10), PL)
        linefix(e, Trim(CompSetup0.invnote20), PL)
        If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(8))
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "E")
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            ' The due check uses rough day numbers with 360-day years and 30-day months: year 5,
            ' month 2, day 10 and a term of 14 give 1800 + 60 + 14 + 10 = 1884. When md0 is "M", a
            ' fixed 30 or 31, chosen from dateday0, replaces the invoice day. A todaynumber at or
            ' past that number selects the overdue note, otherwise the not paid note, and only for
            ' status N.
            amto = (Val(IvTopRec0.IYear0) * 360) + (Val(IvTopRec0.IMonth0) * 30) + Val(IvTopRec0.term0)
            If IvTopRec0.md0 = "M" Then
                If CInt(Val(dateday0)) > 30 Then
                    amto = amto + 31
                Else
                    amto = amto + 30
                End If
            Else
                amto = amto + Val(IvTopRec0.IDay0)
            End If
            If todaynumber >= amto Then
                If IvTopRec0.Stat0 = "N" Then
                    linefix(e, Trim(CompSetup0.overDueNote0), PL)
                End If
            Else 'not expired
                If IvTopRec0.Stat0 = "N" Then
                    linefix(e, Trim(CompSetup0.notPaidNote0), PL)
                End If
            End If
        End If
        ' Statuses L, H, P, Q, E and B each add one note; other statuses add none here.
        If IvTopRec0.Stat0 = "L" Then linefix(e, Trim(CompSetup0.LaybuyNote0), PL)
        If IvTopRec0.Stat0 = "H" Then linefix(e, Trim(CompSetup0.HireNote0), PL)
        If IvTopRec0.Stat0 = "P" Then linefix(e, Trim(CompSetup0.paidNote0), PL)
        If IvTopRec0.Stat0 = "Q" Then linefix(e, Trim(CompSetup0.QuoteNote0), PL)
        If IvTopRec0.Stat0 = "E" Then linefix(e, Trim(CompSetup0.EstNote0), PL)
        If IvTopRec0.Stat0 = "B" Then linefix(e, Trim("Please Wait For Invoice Before Payment"), PL)
        If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "!" & Chr(0))
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & "F")
        ' After a blank line, the same closing sequences as on the test docket follow, then
        ' docLines0 blank feed lines, then the cut when IDCuter0 is "1".
        e.WriteLine(" ")
        If CompSetup0.IDocketBrand0 = "0" Or CompSetup0.IDocketBrand0 = "2" Then e.Write(Chr(27) & "a" & Chr(0))
        If CompSetup0.IDocketBrand0 = "1" Then e.Write(Chr(27) & Chr(29) & "a" & Chr(0))
        For H = 1 To Val(CompSetup0.docLines0)
            e.WriteLine(" ")
        Next
        If CompSetup0.IDCuter0 = "1" Then
            If CompSetup0.IDocketBrand0 = "0" Then e.WriteLine(Chr(29) & "VB")
            If CompSetup0.IDocketBrand0 = "1" Then e.WriteLine(Chr(27) & "d1")
            If CompSetup0.IDocketBrand0 = "2" Then e.WriteLine(Chr(27) & "V" & Chr(1))
        End If
    End Sub
    ''' <summary>
    ''' The invoice docket through the Windows driver: the lines of escInvoicePrint drawn on one
    ''' page under the logo, placed as in PrinttestWin. PL and al are drawing offsets as there, wd
    ''' is the docket width in characters. I is the drawing position below LogoTop (the caller
    ''' zeroes it): 15 units a line, 8 a rule. Prices are drawn right-aligned to their column edge.
    ''' </summary>
    Sub winInvoicePrint(ByVal e)
        Dim al As Integer = 0
        Dim LogoTop As Integer
        Dim del As String = ""
        Dim amto As Double
        Dim ratio As Double
        ' wd stays the character width used for wrapping, while PL and al follow the PrinttestWin
        ' rule: a 36-character docket gives PL 40 and al 20, so the price columns move 40 to the
        ' left and the rules end at 250.
        Dim wd As Integer = Val(CompSetup0.DocketWD0)
        Dim PL As Integer
        If wd < 30 Then wd = 40
        If wd < 40 Then
            PL = 40 : al = 20
        Else
            PL = 0 : al = 0
        End If
        ' The logo is drawn as in PrinttestWin, its height from the width over height ratio.
        ratio = Val(Trim(HEAD0(17).width0)) / Val(Trim(HEAD0(17).height0))
        If Trim(CompSetup0.IDPictSize0) = "FULL" Then
            LogoTop = (280 - PL) / ratio
            listForm.PrintImage(e, LogoImage, 1, 1, 280 - PL, LogoTop)
        End If
        If Trim(CompSetup0.IDPictSize0) = "2/3" Then
            LogoTop = 186 / ratio
            listForm.PrintImage(e, LogoImage, 48 - al, 1, 186, LogoTop)
        End If
        If Trim(CompSetup0.IDPictSize0) = "1/2" Then
            LogoTop = 140 / ratio
            listForm.PrintImage(e, LogoImage, 70 - al, 1, 140, LogoTop)
        End If
        If Trim(CompSetup0.IDPictSize0) = "1/3" Then
            LogoTop = 105 / ratio
            listForm.PrintImage(e, LogoImage, 90 - al, 1, 105, LogoTop)
        End If
        If Trim(CompSetup0.IDPictSize0) = "1/4" Then
            LogoTop = 70 / ratio
            listForm.PrintImage(e, LogoImage, 105 - al, 1, 70, LogoTop)
        End If
        ' The first header line is drawn bold at 12 or 14 points; the header lines after it use 8
        ' or 9 points, the smaller sizes on narrow paper.
        PFontName = "Arial"
        PFontBold = True
        If PL = 40 Then PFontSize = 12 Else PFontSize = 14
        LogoTop = LogoTop + 10
        PrintText(e, Trim(HEAD0(1).textdata0), 1, LogoTop, True)
        LogoTop = LogoTop + 25
        PFontBold = False
        If PL = 40 Then PFontSize = 8 Else PFontSize = 9
        ' J runs from 2 to 5 here, then is reused as the invoice line index.
        For J = 2 To 5
            winlinefix(e, Trim(HEAD0(J).textdata0), wd, LogoTop)
        Next
        PDrawWidth = 1.5
        PrintLine(e, 0, LogoTop + I + 2, 290 - PL, LogoTop + I + 2)
        I = I + 8
        PFontBold = True
        ' del, passed to InvoiceStatus, later heads the date line and some balance lines; the bold
        ' invoice line uses the shared Rub, as escInvoicePrint does.
        listForm.InvoiceStatus(del)
        winlinefix(e, Rub & " " & IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & "  Act.-" & Trim(IvTopRec0.Actnum0), wd, LogoTop)
        PFontBold = False
        If Trim(IvTopRec0.first0) = "" Then
            winlinefix(e, Trim(IvTopRec0.name0), wd, LogoTop)
        Else
            winlinefix(e, Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0), wd, LogoTop)
        End If
        If Val(IvTopRec0.add2tag0) = 0 Then
            winlinefix(e, Trim(IvTopRec0.add0), wd, LogoTop)
            winlinefix(e, Trim(IvTopRec0.city0) & " " & Trim(IvTopRec0.post0), wd, LogoTop)
        Else
            winlinefix(e, Trim(IvTopRec0.Dadd0), wd, LogoTop)
            winlinefix(e, Trim(IvTopRec0.Dcity0) & " " & Trim(IvTopRec0.Dpost0), wd, LogoTop)
        End If
        winlinefix(e, del & " Date = " & IvTopRec0.IDay0 & datedash0 & IvTopRec0.IMonth0 & datedash0 & IvTopRec0.IYear0, wd, LogoTop)
        If Trim(User0(Val(IvTopRec0.Staff0)).username0) <> "" Then winlinefix(e, "Sales Rep = " & Trim(User0(Val(IvTopRec0.Staff0)).username0), wd, LogoTop)
        If Trim(IvTopRec0.order0) <> "" Then winlinefix(e, Trim(AllSetup0.InvOrderName0) & " = " & Trim(IvTopRec0.order0), wd, LogoTop)
        PrintLine(e, 0, LogoTop + I + 2, 290 - PL, LogoTop + I + 2)
        I = I + 8
        'do parts: headings over the quantity, unit, tax and price columns
        PFontBold = True
        ' Qty is drawn at the left edge and the price headings right-aligned at 125, 185 and 275
        ' less PL, the same x values used for each line's amounts.
        PrintText(e, "Qty.", 1, LogoTop + I, True)
        If printToT = 6 Then
            If CompSetup0.printunitwithTax0 = "1" Then
                PrintText(e, "Each+", 125 - PL, LogoTop + I, False)
            Else
                PrintText(e, "xUnit", 125 - PL, LogoTop + I, False)
            End If
            ' Narrow paper heads the tax column "tax", and wide paper "Unit/tax".
            If PL = 40 Then
                PrintText(e, "tax", 185 - PL, LogoTop + I, False)
            Else
                PrintText(e, "Unit/tax", 185 - PL, LogoTop + I, False)
            End If
            PrintText(e, "Price", 275 - PL, LogoTop + I, False)
        Else
            ' With prices hidden, the Description heading is drawn at x 45.
            PrintText(e, "Description", 45, LogoTop + I, True)
        End If
        I = I + 15
        PrintLine(e, 0, LogoTop + I + 2, 290 - PL, LogoTop + I + 2)
        I = I + 8
        PFontBold = False
        ' Each invoice line draws its wrapped description first, then, if it has a row, the
        ' quantity and amounts at the next 15-unit step.
        For J = 1 To Val(IvTopRec0.PageLen0)
            If CompSetup0.printNoPart0 = "1" Then
                If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                    Rub = RTrim(ivlist0(J).partname0)
                Else
                    Rub = RTrim(ivlist0(J).partnum0 + ivlist0(J).partname0)
                End If
            Else
                If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                    Rub = RTrim(Trim(ivlist0(J).partnum0) + "  " + ivlist0(J).partname0)
                Else
                    Rub = RTrim(ivlist0(J).partnum0 + ivlist0(J).partname0)
                End If
            End If
            winlinefix(e, Rub, wd, LogoTop)
            sell = Val(ivlist0(J).Sell0)
            TaxPer = Val(ivlist0(J).tax0)
            cost = Val(ivlist0(J).cost0)
            nogst = Val(ivlist0(J).TaxBeforMarkup0)
            qty = Val(ivlist0(J).Qty0)
            ' The quantity rule matches escInvoicePrint: non-numeric or blank text counts as 1,
            ' while "0" stays 0.
            If qty = 0 And Trim(ivlist0(J).Qty0) <> "0" Then qty = 1
            tax = GetTaxF(cost, sell, TaxPer, nogst)
            A = CY & Format(sell - tax, CF)
            B = CY & Format((sell - tax) * qty, CF)
            C = Format(tax, "0.00")
            D = Format(sell * qty, "c")
            sel = CY & Format(sell, CF)
            ' As in escInvoicePrint, a line with no price and a quantity of 1 has no price row.
            If Val(ivlist0(J).Sell0) <> 0 Or qty <> 1 Then
                PFontBold = True
                ' The quantity is drawn left-aligned at x 1 unless noPrintQty0 is "1".
                If CompSetup0.noPrintQty0 <> "1" Then PrintText(e, Trim(ivlist0(J).Qty0), 1, LogoTop + I, True)
                If (printToT = 6 Or Mid(ivlist0(J).partnum0, 1, 1) = "-") AndAlso Val(ivlist0(J).Sell0) <> 0 Then
                    If Not (UCase(Mid(ivlist0(J).partnum0, 1, 9)) = "- TOTAL -" Or _
                            UCase(Mid(ivlist0(J).partnum0, 1, 13)) = "- SUB-TOTAL -") Then
                        If CompSetup0.printunitwithTax0 = "1" Then
                            PrintText(e, sel, 125 - PL, LogoTop + I, False)
                        Else
                            PrintText(e, A, 125 - PL, LogoTop + I, False)
                        End If
                        ' On narrow paper, the tax column always shows the rate with "%"; wide
                        ' paper shows the amount C when PrintTaxPrice0 is "1".
                        If PL = 40 Or CompSetup0.PrintTaxPrice0 <> "1" Then
                            PrintText(e, Val(ivlist0(J).tax0).ToString + "%", 185 - PL, LogoTop + I, False)
                        Else
                            PrintText(e, C, 185 - PL, LogoTop + I, False)
                        End If
                        If CompSetup0.printExTax0 = "1" Then
                            PrintText(e, B, 275 - PL, LogoTop + I, False)
                        Else
                            PrintText(e, D, 275 - PL, LogoTop + I, False)
                        End If
                    Else
                        ' Subtotal and total lines draw only their amount, at the price column.
                        If CompSetup0.printExTax0 = "1" Then
                            PrintText(e, Format(Val(ivlist0(J).cost0), CF), 275 - PL, LogoTop + I, False)
                        Else
                            PrintText(e, Format(Val(ivlist0(J).Sell0), "c"), 275 - PL, LogoTop + I, False)
                        End If
                    End If
                End If
                I = I + 15
                PFontBold = False
            End If
        Next
        ' Wide or narrow, the paid case uses the long "Accrued Loyalty Points" wording.
        If custrec0.pointYN0 = "1" Then
            If IvTopRec0.Stat0 = "P" Then
                winlinefix(e, "Accrued Loyalty Points = " & Trim(custrec0.pointBAL0), wd, LogoTop)
            Else
                winlinefix(e, "Lty Points=" & Trim(custrec0.pointBAL0) & "+" & Trim(IvTopRec0.pointBAL0) & " When Paid", wd, LogoTop)
            End If
        End If
        PrintLine(e, 0, LogoTop + I + 2, 290 - PL, LogoTop + I + 2)
        I = I + 8
        ' The totals are drawn right-aligned to the price column's edge.
        PFontBold = True
        ' The totals are the same three figures as in escInvoicePrint, each 15 units below the
        ' last.
        PrintText(e, "Ex-" & taxL & " Total = " & Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency"), 275 - PL, LogoTop + I, False)
        I = I + 15
        PrintText(e, taxL & " Total = " & Format(Val(IvTopRec0.invtaxtot0), "currency"), 275 - PL, LogoTop + I, False)
        I = I + 15
        PrintText(e, "Total With " & taxL & " = " & Format(Val(IvTopRec0.invTotal0), "currency"), 275 - PL, LogoTop + I, False)
        I = I + 15
        ' The balance line follows the escInvoicePrint rules, with the Paid Amount line drawn
        ' first when one applies.
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
            If IvTopRec0.Stat0 = "P" Then
                PrintText(e, "Paid Amount = " & Format(Val(IvTopRec0.invTotal0), "currency"), 275 - PL, LogoTop + I, False)
                I = I + 15
                Rub = "Outstanding Total = " & Format(0, "currency")
            Else
                PrintText(e, "Paid Amount = " & Format(Val(IvTopRec0.PartPaid0), "currency"), 275 - PL, LogoTop + I, False)
                I = I + 15
                If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                    Rub = "Outstanding Total = "
                Else
                    Rub = del + " Total = "
                End If
                Rub = Rub + Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
            End If
        Else
            Rub = del & " Total = " & Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
        End If
        PrintText(e, Rub, 275 - PL, LogoTop + I, False)
        I = I + 15
        PrintLine(e, 0, LogoTop + I + 2, 290 - PL, LogoTop + I + 2)
        I = I + 8
        ' Payment terms appear for statuses N, H, L and J, as in escInvoicePrint.
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            Rub = "PAYMENT TERMS "
            If Val(IvTopRec0.term0) > 6 Then
                Rub = Rub + Trim(IvTopRec0.term0) + " DAYS"
            Else
                Rub = Rub + "DUE NOW"
            End If
            winlinefix(e, Rub, wd, LogoTop)
        End If
        PFontBold = False
        ' The two invoice notes are drawn in regular weight and wrapped by winlinefix; the status
        ' notes after them are bold.
        winlinefix(e, Trim(CompSetup0.invnote10), wd, LogoTop)
        winlinefix(e, Trim(CompSetup0.invnote20), wd, LogoTop)
        PFontBold = True
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            ' The same rough day numbers as escInvoicePrint decide between the overdue and the
            ' not paid note.
            amto = (Val(IvTopRec0.IYear0) * 360) + (Val(IvTopRec0.IMonth0) * 30) + Val(IvTopRec0.term0)
            If IvTopRec0.md0 = "M" Then
                If CInt(Val(dateday0)) > 30 Then
                    amto = amto + 31
                Else
                    amto = amto + 30
                End If
            Else
                amto = amto + Val(IvTopRec0.IDay0)
            End If
            If todaynumber >= amto Then
                If IvTopRec0.Stat0 = "N" Then winlinefix(e, Trim(CompSetup0.overDueNote0), wd, LogoTop)
            Else
                If IvTopRec0.Stat0 = "N" Then winlinefix(e, Trim(CompSetup0.notPaidNote0), wd, LogoTop)
            End If
        End If
        ' Statuses L, H, P, Q, E and B each add one note; other statuses add none here.
        If IvTopRec0.Stat0 = "L" Then winlinefix(e, Trim(CompSetup0.LaybuyNote0), wd, LogoTop)
        If IvTopRec0.Stat0 = "H" Then winlinefix(e, Trim(CompSetup0.HireNote0), wd, LogoTop)
        If IvTopRec0.Stat0 = "P" Then winlinefix(e, Trim(CompSetup0.paidNote0), wd, LogoTop)
        If IvTopRec0.Stat0 = "Q" Then winlinefix(e, Trim(CompSetup0.QuoteNote0), wd, LogoTop)
        If IvTopRec0.Stat0 = "E" Then winlinefix(e, Trim(CompSetup0.EstNote0), wd, LogoTop)
        If IvTopRec0.Stat0 = "B" Then winlinefix(e, "Please Wait For Invoice Before Payment", wd, LogoTop)
        PFontBold = False
        ' The feed lines are drawn blank, as escInvoicePrint sends them before the cut.
        For H = 1 To Val(CompSetup0.docLines0)
            PrintText(e, " ", 1, LogoTop + I, True)
            I = I + 15
        Next
    End Sub
    ''' <summary>
    ''' linefix for the Windows driver: draws txt at I below top, wrapped onto a second, indented
    ''' line at the last space within wd characters, and moves I past what it drew.
    ''' </summary>
    Sub winlinefix(ByVal e As Object, ByVal txt As String, ByVal wd As Integer, ByVal top As Integer)
        Dim K As Integer
        Dim pos As Integer = 0
        ' The search goes back from character wd + 1 to 2 for a space. With wd 40 and a space at
        ' 35 in a 50-character text, pos is 35: the first line is characters 1 to 34, and the
        ' indented second line starts at the space and takes at most 36 characters. With no space,
        ' the cut is at wd, so 39 characters go on the first line; any text past pos + wd - 5 is
        ' not drawn.
        If Len(txt) > wd Then
            For K = 1 To wd
                If Mid(txt, wd + 2 - K, 1) = " " Then pos = wd + 2 - K : Exit For
            Next
            If pos = 0 Then pos = wd
            PrintText(e, Mid(txt, 1, pos - 1), 1, top + I, True)
            I = I + 15
            PrintText(e, "    " & Mid(txt, pos, wd - 4), 1, top + I, True)
        Else
            PrintText(e, txt, 1, top + I, True)
        End If
        I = I + 15
    End Sub
    Sub linefix(ByVal e As Object, ByVal txt As String, ByVal wd As Integer)
        Dim I As Integer
        Dim pos As Integer = 0
        If Len(txt) > wd Then
            For I = 1 To wd
                If Mid(txt, wd + 2 - I, 1) = " " Then pos = wd + 2 - I : Exit For
            Next
            If pos = 0 Then pos = wd
            e.WriteLine(Mid(txt, 1, pos - 1).PadRight(wd))
            ' The second line pads txt before cutting, so after the 4-space indent it always holds
            ' wd - 4 characters; any text past pos + wd - 5 is not printed.
            e.WriteLine("    " & Mid(txt & Space(wd - 4), pos, wd - 4))
        Else
            ' Short text, including empty text, still produces one full line of wd characters, so
            ' an empty note prints as a blank line.
            e.WriteLine(Mid(txt & Space(wd), 1, wd))
        End If
    End Sub


    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        ' Opens the help page for this screen through loadhelp.
        loadhelp("Ivports.htm")
    End Sub

    Private Sub comForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape acts as the exit button and F1 as the help button; SuppressKeyPress stops the key
        ' from reaching the focused control, and neither handler reads the 0 passed as sender.
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
    End Sub
End Class
