' Switches an invoice into stock-picking mode, loads a chosen part file and shows its records in a
' virtual ListView whose rows are drawn on demand. stockBut_Click moves the current invoice row to
' the next blank line, sets InvMode to 2, copies the company setup flags into the picker's check
' boxes and calls loadparts. loadparts rereads the .Pbr part file only when the typed name differs
' from FILENAME, creates the yearly .Pbs sales file if it is missing, then calls loadAllParts.
' loadAllParts copies usable records from part0 into parttemp0, and resetStocklist sorts that copy
' and sizes the list. Clicks and key-ups restart a 300 ms timer, and its tick rereads the focused
' record from disk into both arrays and the detail labels.
Imports System.IO
Imports RareFind.DigitalDocumentCreation
Imports C1.Win.C1Spell
Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both stock buttons share this handler. InvMode is tested again after editBut_Click, so the
    ''' picker opens only if that call moved the form out of mode 0.
    ''' </summary>
    Private Sub stockBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StockBut.Click, stock2But.Click
        If Notepanel.Visible = True Then
            noteexitBut_Click(Nothing, Nothing)
        End If
        If InvMode = 0 Then
            editBut_Click(sender, e)
        End If
        If InvMode <> 0 Then
            ' If the current row holds a part number, name, cost or sell value, the loop walks
            ' forward to the first row where all four are blank or zero. It greys each row it
            ' leaves. For example, with Row 3 and Row 4 filled and Row 5 empty, it stops at 5 with
            ' rows 3 and 4 greyed. Reaching Row 80 reports a full invoice and leaves through
            ' editBut_Click.
            If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" Or Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then
                Do
                    If Row < 80 Then
                        partbox(Row).BackColor = RGB(240, 240, 240)
                        costbox(Row).BackColor = RGB(240, 240, 240)
                        taxbox(Row).BackColor = RGB(240, 240, 240)
                        sellbox(Row).BackColor = RGB(240, 240, 240)
                        Qtybox(Row).BackColor = RGB(240, 240, 240)
                        Row = Row + 1
                        ' The part box on the new row turns white only when InvMode is positive
                        ' and the invoice status is not "P". Otherwise it stays grey like the
                        ' other boxes.
                        If InvMode > 0 And IvTopRec0.Stat0 <> "P" Then
                            partbox(Row).BackColor = Color.White
                        Else
                            partbox(Row).BackColor = RGB(240, 240, 240)
                        End If
                        costbox(Row).BackColor = RGB(240, 240, 240)
                        taxbox(Row).BackColor = RGB(240, 240, 240)
                        sellbox(Row).BackColor = RGB(240, 240, 240)
                        Qtybox(Row).BackColor = RGB(240, 240, 240)
                    Else
                        MsgBox("BW did not find a blank line on this Invoice or Invoice full")
                        editBut_Click(Nothing, Nothing)
                        Exit Sub
                    End If
                Loop Until Trim(ivlist0(Row).partnum0) = "" And Trim(ivlist0(Row).partname0) = "" And Val(ivlist0(Row).cost0) = 0 And Val(ivlist0(Row).Sell0) = 0
            End If
            InvMode = 2
            ' The stock panel and search options replace the edit panels, and the form takes the
            ' orange background and bar images from OrPan and BarOr.
            StockPanel.Visible = True
            EditTopPanel.Visible = False
            EditButPanel.Visible = False
            FindOPTPanel.Visible = True
            BackColor = RGB(241, 221, 158)
            BackgroundImage = OrPan.BackgroundImage
            Panel1.BackgroundImage = BarOr.BackgroundImage
            ' Each setup flag is a string. Only "1" checks its box, and any other value, blank
            ' included, clears it.
            If CompSetup0.IAskQut0 = "1" Then
                askQutCk.Checked = True
            Else
                askQutCk.Checked = False
            End If
            If CompSetup0.IAskPrice0 = "1" Then
                AskPriceCk.Checked = True
            Else
                AskPriceCk.Checked = False
            End If
            If CompSetup0.IAskDis0 = "1" Then
                AskDisCk.Checked = True
            Else
                AskDisCk.Checked = False
            End If
            If CompSetup0.LStkXtax0 = "1" Then
                taxck.Checked = True
            Else
                taxck.Checked = False
            End If
            If CompSetup0.ReselectScan0 = "1" Then
                scanbackCk.Checked = True
            Else
                scanbackCk.Checked = False
            End If
            If CompSetup0.DontCollate0 = "1" Then
                collateCk.Checked = True
            Else
                collateCk.Checked = False
            End If
            If CompSetup0.findpartnum0 = "1" Then
                partnumCk.Checked = True
            Else
                partnumCk.Checked = False
            End If
            If CompSetup0.findpartdes0 = "1" Then
                descripCk.Checked = True
            Else
                descripCk.Checked = False
            End If
            If CompSetup0.findpartcatalog0 = "1" Then
                catalogCk.Checked = True
            Else
                catalogCk.Checked = False
            End If
            If CompSetup0.findpartgroup0 = "1" Then
                groupCk.Checked = True
            Else
                groupCk.Checked = False
            End If
            If CompSetup0.findpartnote0 = "1" Then
                noteCk.Checked = True
            Else
                noteCk.Checked = False
            End If
            If CompSetup0.AutoPicShow0 = "1" Then
                picShowCk.Checked = True
            Else
                picShowCk.Checked = False
            End If
            If CompSetup0.IstockListFull0 = "1" Then
                listfullCk.Checked = True
            Else
                listfullCk.Checked = False
            End If
            If CompSetup0.Ihotkeyshow0 = "1" Then
                hotkeyCk.Checked = True
            Else
                hotkeyCk.Checked = False
            End If
            ' When hotkeys are enabled, the hotkey panel opens and m1_Click runs straight after.
            ' Otherwise the hotkey panel is closed.
            If hotkeyCk.Checked = True Then
                hotkeyBut_Click(sender, e)
                m1_Click(Nothing, Nothing)
            Else
                HotkeyExit_Click(sender, e)
            End If
            ' Retail is the default rate. An invoice rate of "W", "B" or "T" checks Wholesale,
            ' Bulk or Trade instead. checkstop is held at 1 while these boxes are set from the
            ' invoice and is cleared to 0 afterwards.
            checkstop = 1
            RetailCk.Checked = True
            If IvTopRec0.rate0 = "W" Then
                checkstop = 1
                WholeCk.Checked = True
            End If
            If IvTopRec0.rate0 = "B" Then
                checkstop = 1
                BulkCk.Checked = True
            End If
            If IvTopRec0.rate0 = "T" Then
                checkstop = 1
                TradeCk.Checked = True
            End If
            checkstop = 0
            ' DoEvents lets the panel and colour changes paint before the focus moves and the part
            ' file loads.
            Application.DoEvents()
            partbox(Row).Focus()
            loadparts()
            If ScanCk.Checked = True Then
                PartsList.Focus()
                ScanBox.Text = ""
            Else
                ScanBox.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The text box is disabled and the file list is laid over it at 152 by 164. The loop selects
    ''' items one at a time and stops at the first whose text matches the typed name plus ".Pbr",
    ''' ignoring case. With no match it runs to the last item.
    ''' </summary>
    Private Sub fileBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fileBox.Enter
        fileBox.Enabled = False
        FileListBox1.Height = 164
        FileListBox1.Width = 152
        FileListBox1.Top = fileBox.Top
        FileListBox1.Left = fileBox.Left
        FileListBox1.Visible = True
        FileListBox1.Refresh()
        For I = 0 To FileListBox1.Items.Count - 1
            FileListBox1.SetSelected(I, True)
            If UCase(Trim(FileListBox1.Text)) = UCase(Trim(fileBox.Text) & ".Pbr") Then
                Exit For
            End If
        Next I
        FileListBox1.Focus()
    End Sub

    Private Sub FileListBox1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles FileListBox1.KeyDown
        ' Enter in the file list acts the same as a double-click.
        If e.KeyData = Keys.Enter Then
            FileListBox1_DoubleClick(sender, e)
        End If
    End Sub

    Private Sub FileListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileListBox1.DoubleClick
        ' With Resume Next, any step that fails is skipped and the rest still run, including the
        ' reload.
        On Error Resume Next
        If FileListBox1.SelectedIndex > -1 And Trim(FileListBox1.Text) <> "" Then
            Dim part As String
            part = Trim(FileListBox1.Text)
            ' The last four characters are cut off before BCaseF, so "Stock.Pbr" becomes "Stock".
            ' That name is shown in fileBox and stored in the setup record.
            part = BCaseF(Mid(part, 1, Len(part) - 4), 0, 0)
            fileBox.Text = part
            CompSetup0.PartFileName0 = part
            ' saveone receives the per-computer InvSetup file name and the setup record length, so
            ' the new PartFileName0 is written before the parts load.
            saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
            loadparts()
            FileListBox1.Visible = False
            fileBox.Enabled = True
            ScanBox.Select()
        Else
            FileListBox1.Visible = False
            fileBox.Enabled = True
            MsgBox("No File was selected")
        End If
    End Sub


    Sub loadparts()
        ' A blank fileBox keeps the current FILENAME. A name equal to FILENAME skips the disk read
        ' and only rebuilds the working list from part0 as it stands.
        Cursor = Cursors.WaitCursor
        On Error Resume Next
        Dim openname As String, newfile As FileInfo
        FileListBox1.Visible = False
        fileBox.Enabled = True
        If Trim(fileBox.Text) <> "" Then
            openname = BCaseF(Trim(fileBox.Text), 0, 0)
            If FILENAME <> openname Then
                FILENAME = BCaseF(openname, 0, 0)
                Cursor = Cursors.WaitCursor
                ' 448 is the part record length. resetsalesFile uses the same length to count
                ' records.
                LOADpartFile(FILENAME & ".Pbr", partarayENDI, 448)
                Cursor = Cursors.Default
            End If
        End If
        ' The sales file name joins FILENAME and taxyear, giving "Stock" & taxyear & ".Pbs". A
        ' missing file is built with one zeroed record per part record.
        newfile = New FileInfo(NetPath & FILENAME & taxyear & ".Pbs")
        If newfile.Exists = False Then
            MsgBox("Starting a new Sales file for this year. This may take a minute or two ", MsgBoxStyle.Information)
            Cursor = Cursors.WaitCursor
            resetsalesFile(FILENAME & ".Pbr", FILENAME & taxyear & ".Pbs", 0, 0, saleLn)
        End If
        newfile = Nothing
        loadAllParts()
        Cursor = Cursors.Default
    End Sub

    Sub loadAllParts()
        ' parttemp0 is used from index 1 up to temparayENDI, so slot 0 is left empty. The 500
        ' extra slots leave room beyond the current part count.
        ReDim parttemp0(partarayENDI + 500)
        temparayENDI = 0
        Dim i As Integer
        For i = 1 To partarayENDI
            ' A record is skipped when its part number is blank, starts with a null character, or
            ' is exactly "[". Kept records stay in part0 order until resetStocklist sorts them.
            If Trim(part0(i).partnum0) <> "" And Mid(Trim(part0(i).partnum0), 1, 1) <> vbNullChar And Trim(part0(i).partnum0) <> "[" Then
                temparayENDI = temparayENDI + 1
                parttemp0(temparayENDI) = part0(i)
            End If
        Next i

        resetStocklist()
    End Sub


    Sub resetsalesFile(ByVal openname1 As String, ByVal openname2 As String, ByVal endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        'open a part file and int the thread files
        Dim errNum As Integer = 0
        On Error GoTo openerror

        '  open part file
        FileOpen(2, NetPath & openname1, OpenMode.Random, , OpenShare.LockReadWrite, 448)
        endi = Format(LOF(2) / 448, "0")
        FileClose(2)

        '  fill thread files
        ReDim salefileRec0.salesmonth0(12)
        CNT = 1

        FileOpen(1, NetPath & openname2, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        For I = 1 To endi
            For J = 1 To 12
                ' Each of the 12 months gets four fields set to "0" padded with spaces to 12
                ' characters, and the whole month array is written as one record.
                salefileRec0.salesmonth0(J).partcost0 = "0" & Space(11)
                salefileRec0.salesmonth0(J).partSoldEx0 = "0" & Space(11)
                salefileRec0.salesmonth0(J).partsold0 = "0" & Space(11)
                salefileRec0.salesmonth0(J).partsoldQut0 = "0" & Space(11)
            Next J
            FilePut(1, salefileRec0.salesmonth0, I)
        Next I
        FileClose(1)
        Exit Sub
openerror:
        ' Errors 70 (permission denied) and 75 (path/file access) are treated as a locked file.
        ' The handler waits with timedelay(1) and uses Resume to rerun the failing statement. On
        ' the sixth failure in a row the user chooses Retry, which resets the count, or Cancel.
        ' Cancel and any other error close file 1 and report the record number reached.
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(1)
            errNum += 1
            If errNum = 6 Then
                If MsgBox(openname2 & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    errNum = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        MsgBox(openname2 & Str(I) & " Record could not be reset. " & Err.Description)
        endi = 0
    End Sub


    '  sub to put parts in the part list
    Private Sub PartsList_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles PartsList.RetrieveVirtualItem
        On Error GoTo ERR1
        ' ListView indexes start at 0 and parttemp0 starts at 1, hence the +1 on every lookup. An
        ' error jumps to ERR1 and leaves the item as far as it was built.
        e.Item = New ListViewItem(parttemp0(e.ItemIndex + 1).recordNum0 & " ")
        ' Linked parts show orange. Without a NormHeld level, stock above zero shows grey and none
        ' shows firebrick. With a level, stock below ReOrderAt0 shows dark green, other positive
        ' stock shows grey, and zero or less shows red.
        If Trim(parttemp0(e.ItemIndex + 1).LinkPartNum0) <> "" Then
            e.Item.ForeColor = RGB(255, 118, 0)
        ElseIf Val(parttemp0(e.ItemIndex + 1).NormHeld0) = 0 Then
            If Val(parttemp0(e.ItemIndex + 1).Stock0) > 0 Then
                e.Item.ForeColor = RGB(74, 74, 74)
            Else
                e.Item.ForeColor = Color.Firebrick
            End If
        ElseIf Val(parttemp0(e.ItemIndex + 1).Stock0) > 0 Then
            If Val(parttemp0(e.ItemIndex + 1).Stock0) < Val(parttemp0(e.ItemIndex + 1).ReOrderAt0) Then
                e.Item.ForeColor = Color.DarkGreen
            Else
                e.Item.ForeColor = RGB(74, 74, 74)
            End If
        Else
            e.Item.ForeColor = Color.Red
        End If
        ' Rows alternate white and pale green, with the first row pale green. A positive
        ' RollBackCode0 overrides either with pale cyan.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)
        Else
            e.Item.BackColor = Color.FromArgb(233, 245, 223)
        End If
        If Val(parttemp0(e.ItemIndex + 1).RollBackCode0) > 0 Then
            e.Item.BackColor = Color.FromArgb(230, 255, 255)
        End If
        e.Item.SubItems.Add(Trim(parttemp0(e.ItemIndex + 1).partnum0) & " ")
        e.Item.SubItems.Add(Trim(parttemp0(e.ItemIndex + 1).partname0) & " ")
        e.Item.SubItems.Add(" " & Trim(parttemp0(e.ItemIndex + 1).catalogNum0) & " ")
        tax = Val(parttemp0(e.ItemIndex + 1).tax0)
        ' The divisor is (100 + rate) / rate, so rate 10 gives 11 and a 110.00 price is listed as
        ' 100.00. A zero rate keeps the divisor at 0, nothing is subtracted, and the full price
        ' shows.
        tax = If(tax <> 0, (100 + tax) / tax, 0)
        ' The price column follows the rate box checked, tested in the order Wholesale, Bulk,
        ' Trade, Retail. "0.00##" shows two to four decimals, so 12.5 appears as 12.50 and 12.345
        ' as 12.345. With taxck off, the stored price is shown unchanged.
        If WholeCk.Checked = True Then
            If taxck.Checked = True Then
                If tax <> 0 Then
                    tax = CDec(Val(parttemp0(e.ItemIndex + 1).wholeSale0)) / tax
                End If
                e.Item.SubItems.Add(CY & Format(CDec(Val(parttemp0(e.ItemIndex + 1).wholeSale0)) - tax, "0.00##"))
            Else
                e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).wholeSale0), "0.00##"))
            End If
        ElseIf BulkCk.Checked = True Then
            If taxck.Checked = True Then
                If tax <> 0 Then
                    tax = CDec(Val(parttemp0(e.ItemIndex + 1).Bulk0)) / tax
                End If
                e.Item.SubItems.Add(CY & Format(CDec(Val(parttemp0(e.ItemIndex + 1).Bulk0)) - tax, "0.00##"))
            Else
                e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).Bulk0), "0.00##"))
            End If
        ElseIf TradeCk.Checked = True Then
            If taxck.Checked = True Then
                If tax <> 0 Then
                    tax = CDec(Val(parttemp0(e.ItemIndex + 1).Trade0)) / tax
                End If
                e.Item.SubItems.Add(CY & Format(CDec(Val(parttemp0(e.ItemIndex + 1).Trade0)) - tax, "0.00##"))
            Else
                e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).Trade0), "0.00##"))
            End If
        ElseIf RetailCk.Checked = True Then
            If taxck.Checked = True Then
                If tax <> 0 Then
                    tax = CDec(Val(parttemp0(e.ItemIndex + 1).Retail0)) / tax
                End If
                e.Item.SubItems.Add(CY & Format(CDec(Val(parttemp0(e.ItemIndex + 1).Retail0)) - tax, "0.00##"))
            Else
                e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).Retail0), "0.00##"))
            End If
        ElseIf WholeCk.Checked = True Then
            e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).wholeSale0), "0.00##"))
        ElseIf BulkCk.Checked = True Then
            e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).Bulk0), "0.00##"))
        ElseIf TradeCk.Checked = True Then
            e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).Trade0), "0.00##"))
        ElseIf RetailCk.Checked = True Then
            e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).Retail0), "0.00##"))
        Else
            ' If no rate box is checked, the column shows "0".
            e.Item.SubItems.Add("0")
        End If
        Exit Sub
ERR1:
    End Sub

    Sub resetStocklist()
        Dim J As Integer
        On Error Resume Next
        ' plistnum falls back to 1 when it is 0 or past the end of the list.
        If plistnum = 0 Or plistnum > temparayENDI Then
            plistnum = 1
        End If
        PartsList.BeginUpdate()


        If temparayENDI > 1 Then
            ' The sort key is the column number held in sort. After sorting, the loop finds the
            ' new row of partrecnum, so the same part stays selected across a re-sort. If it is
            ' not found, plistnum keeps its value.
            ArraySort(parttemp0, sort, 1, temparayENDI)
        End If
        For J = 1 To temparayENDI
            If partrecnum = Val(parttemp0(J).recordNum0) Then
                plistnum = J
                Exit For
            End If
        Next J
        ' The virtual size must be set before Items(plistindex) is used, because rows only exist
        ' up to VirtualListSize.
        PartsList.VirtualListSize = temparayENDI
        plistindex = plistnum - 1 'plist is set by form clk done by user

        PartsList.Items(plistindex).Focused = True
        PartsList.Items(plistindex).Selected = True

        '  pick showing
        If sort = 2 Then
            ' Column 2 keeps its star marker when it is the sort column, and its header also shows
            ' the number of parts listed.
            PartsList.Columns.Item(2).Text = " *    Part Description          ( " + temparayENDI.ToString + " PARTS LISTED )"
        Else
            PartsList.Columns.Item(2).Text = "      Part Description          ( " + temparayENDI.ToString + " PARTS LISTED )"
        End If
        ' The list scrolls to the selected row only when sort is below 4.
        If sort < 4 Then
            PartsList.EnsureVisible(plistindex)
        End If
        PartsList.EndUpdate()
        ' Restarting the timer makes the detail labels load for the selected row 300 ms later.
        Timer1.Enabled = False
        Timer1.Interval = 300
        Timer1.Enabled = True
    End Sub

    Private Sub ScanCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanCk.CheckedChanged
        ' Turning scan mode on clears the scan box and rebuilds the working list from part0.
        ' ListSizeSmBut_Click runs whether the box is being checked or cleared.
        If ScanCk.Checked = True Then
            OkScanBut.Text = "&Select"
            ScanFindLabel.Text = "Type Number to Scan"
            ScanBox.Text = ""
            loadAllParts()
        End If
        ListSizeSmBut_Click(Nothing, Nothing)
    End Sub

    Private Sub PartsList_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles PartsList.ColumnClick
        If PartsList.Items.Count = 0 Then Exit Sub
        ' The first character of the old sort column's header is removed, which is the star added
        ' to it here. For example, "*Part Number" becomes "Part Number". The new sort column then
        ' gets the star.
        PartsList.Columns(sort).Text = Mid(PartsList.Columns(sort).Text, 2, Len(PartsList.Columns(sort).Text) - 1)
        sort = e.Column
        PartsList.Columns(sort).Text = "*" & PartsList.Columns(sort).Text
        ' The focused part's record number is saved so resetStocklist can select it again after
        ' sorting. With one item or fewer, the headers change but the list is not re-sorted.
        plistindex = PartsList.FocusedItem.Index
        plistnum = plistindex + 1
        partrecnum = Val(parttemp0(plistnum).recordNum0)
        If PartsList.Items.Count <= 1 Then Exit Sub
        resetStocklist()
    End Sub
    Private Sub PartsList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PartsList.Click
        ' Every click or key-up restarts the timer, so details load only after a pause. Three
        ' arrow presses 100 ms apart cause one load, 300 ms after the last.
        Timer1.Enabled = False
        Timer1.Interval = 300
        Timer1.Enabled = True
    End Sub

    Private Sub PartsList_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles PartsList.KeyUp
        Timer1.Enabled = False
        Timer1.Interval = 300
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' The tick loads the focused record from the .Pbr file into partrec0 by record number. It
        ' writes the record into parttemp0 by list position and into part0 by record number, so
        ' both copies match the disk.
        If PartsList.SelectedIndices.Count > 0 Then
            plistindex = PartsList.FocusedItem.Index
            plistnum = plistindex + 1
            partrecnum = Val(parttemp0(plistnum).recordNum0)
            loadone(FILENAME & ".Pbr", partarayENDI, partrecnum, 1, 448)
            parttemp0(plistnum) = partrec0
            part0(partrecnum) = partrec0
            stocklabel.Text = partrec0.Stock0
            PointListLabel.Text = partrec0.Points0
            binLabel.Text = partrec0.bin0
            DateLabel.Text = partrec0.PartDate0
            retailLabel.Text = CY & Format(Val(partrec0.Retail0), "0.00##")
            GroupLabel.Text = partrec0.groupNam0

            Dim temp As String
            temp = UCase(Trim(parttemp0(plistnum).partpict0))
            ' The extension is the text after the last dot, or the whole name if there is no dot.
            ' InStr must return more than 1, so "JPG" found at position 6 counts as a picture,
            ' while an empty extension returns 1 and does not.
            temp = temp.Substring(temp.LastIndexOf(".") + 1)
            picturePanel.Visible = False
            ' finish show picture if one is on the list
            If InStr("-GIF-JPG-JPEG-BMP-WMF-PNG-ICO", temp) > 1 Then
                showPictBut.BackColor = Color.Yellow
                If picShowCk.Checked = True Then ShowPict()
            Else
                showPictBut.BackColor = Color.Transparent
            End If
        End If
        ' The timer disables itself, so each restart produces exactly one load.
        Timer1.Enabled = False
    End Sub

End Class
