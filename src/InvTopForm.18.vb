' Manages the invoice detail grid. It adds a build's component lines and a part note into the
' first free lines of the 80-line invoice array. It turns clicks on the five grid columns into an
' edit request carrying the row and column. It spell-checks the customer fields and the line text.
' Everything shares the form-level Row cursor, the ivlist0 line records and the partbox, costbox,
' taxbox, sellbox and Qtybox control arrays, all indexed by the same row number. Both insert
' routines clear a line with cleanInvline, fill its fixed-width fields and finish with InvReTotal.
Option Strict Off
Option Explicit On

Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

#Region "Invoice Grid"
    ''' <summary>
    ''' The column handlers below set this to 1 for the part column, 2 for cost, 3 for tax, 4 for
    ''' sell and 5 for quantity, always just before they call editBut_Click.
    ''' </summary>
    Dim col As Integer 'Used to pass clicked column number to edit button sub

    ''' <summary>
    ''' Writes a build onto the invoice. Pass 0 writes a "Detail" heading line, each later pass
    ''' writes one component line, and a dashed closing line follows the last component. A
    ''' removeStockTag of 1 keeps the record number, file name and plain part number on each
    ''' component line. Any other value blanks the record number and file name and puts "&gt;" in
    ''' front of the part number. Row is left on the closing line.
    ''' </summary>
    Private Sub addBuild(ByVal removeStockTag As Integer)
        Dim partfilen As Integer
        buildpart = UCase$(Trim(partrec0.partnum0))
        ' The build file name joins the data file name and the trimmed record number, e.g.
        ' FILENAME "PARTS" and record " 42" give "PARTS-42.Bld". Loadbuild fills buildendi, which
        ' is the upper bound of the loop below.
        bldfile = FILENAME & "-" & Trim(partrec0.recordNum0) & ".Bld"
        Loadbuild(bldfile, buildendi, buildln)
        'Copy all lines for detail from build record array to partrec detail array ivlist0()
        'and then to screen on ivline0()
        I = 0
        For I = 0 To buildendi 'build record __BUILD-#__ (FOR 1 QTY OF UNIT BEING BUILT)
            If I > 0 Then
                ' Index 0 is the build itself and loads nothing, so the heading line uses whatever
                ' Buildrec0 already holds. Each later index loads the component's record from the
                ' .Pbr file by the record number kept in PartBuild0.
                partfilen = Val(PartBuild0(I).Partfilenum0)
                loadone(FILENAME & ".Pbr", 0, partfilen, 25, 448)
                ' Remaining stock is the part's stock minus the per-unit quantity times BUILDamt.
                ' For example, stock "10", PartQty0 "2" and BUILDamt 3 give "4". Trim removes the
                ' leading space Str puts before positive numbers.
                Buildrec0.Stock0 = Trim$(Str(Val(partrec0.Stock0) - (Val(PartBuild0(I).PartQty0) * BUILDamt)))
            End If

            ' A line counts as occupied when it has a part number, a part name, or a non-zero cost
            ' or sell. The search below runs only when the current Row is occupied.
            If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" Or
                        Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then
                ' Each step greys the five boxes of the current row, moves Row down one and shows
                ' the new row's part box in white, so the highlight follows the search. It stops
                ' at the first unoccupied line.
                Do
                    'Find first empty line for detail
                    If Row < 80 Then
                        partbox(Row).BackColor = RGB(240, 240, 240)
                        costbox(Row).BackColor = RGB(240, 240, 240)
                        taxbox(Row).BackColor = RGB(240, 240, 240)
                        sellbox(Row).BackColor = RGB(240, 240, 240)
                        Qtybox(Row).BackColor = RGB(240, 240, 240)
                        'Try a line below current empty line
                        Row = Row + 1
                        partbox(Row).BackColor = Color.White
                        costbox(Row).BackColor = RGB(240, 240, 240)
                        taxbox(Row).BackColor = RGB(240, 240, 240)
                        sellbox(Row).BackColor = RGB(240, 240, 240)
                        Qtybox(Row).BackColor = RGB(240, 240, 240)
                    Else 'Row >= 80 | No empty line found to enter detail
                        MsgBox("BW did not find a blank line on this Invoice or Invoice full")
                        editBut_Click(Nothing, Nothing)
                        Exit Sub
                    End If 'Row < 80
                Loop While Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" Or
                        Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0
            End If

            'Place detail line on line found above
            cleanInvline(ivlist0(Row)) 'Clear Invoice detail array for this line

            ' The heading line fills each field with spaces to its fixed width: record 5, link
            ' quantity 6, bin 6, file name 8, quantity 6, part number 15, points 1, cost 10, tax
            ' 4, sell and retail 10.
            If I = 0 Then  'Put Build number line in invoice screen line
                ivlist0(Row).recordNum0 = Space(5)
                ivlist0(Row).linkQty0 = Space(6)
                ivlist0(Row).bin0 = Space(6)
                ivlist0(Row).FileName0 = Space(8)
                ivlist0(Row).Qty0 = Space(6)
                ivlist0(Row).partnum0 = ">".PadRight(15)
                ivlist0(Row).partname0 = "---------------- Detail -----------------"
                ivlist0(Row).Points0 = Space(1)
                ivlist0(Row).cost0 = Space(10)
                ivlist0(Row).tax0 = Space(4)
                ivlist0(Row).Sell0 = Space(10)
                ivlist0(Row).Retail0 = Space(10)
                ivlist0(Row).TaxBeforMarkup0 = Trim(Buildrec0.TaxBeforMarkup0)
            Else 'Putting Parts that make up build in Detail area of screen
                ivlist0(Row).linkQty0 = Space(6)
                ivlist0(Row).bin0 = Trim(Buildrec0.bin0).PadRight(6)
                ivlist0(Row).FileName0 = FILENAME.PadRight(8)
                ' The line quantity is the per-unit component quantity times the invoice quantity
                ' qty, e.g. 2 per unit and qty 3 give "6", padded to 6. The stock figure above
                ' uses BUILDamt instead.
                ivlist0(Row).Qty0 = (Val(PartBuild0(I).PartQty0) * qty).ToString.PadRight(6)
                ' Tag 1 keeps the record number and file name that the line came from. Otherwise
                ' both are blanked and the ">" prefix on the part number marks the line.
                If removeStockTag = 1 Then
                    ivlist0(Row).recordNum0 = Buildrec0.recordNum0
                    ivlist0(Row).FileName0 = FILENAME.PadRight(8)
                    ivlist0(Row).partnum0 = Trim(Buildrec0.partnum0).PadRight(15)
                Else
                    ivlist0(Row).recordNum0 = Space(5)
                    ivlist0(Row).FileName0 = Space(8)
                    ivlist0(Row).partnum0 = (">" & Trim(Buildrec0.partnum0)).PadRight(15)
                End If
                ' Component lines get a name but blank cost, tax, sell and retail fields, so these
                ' lines add no amounts of their own.
                ivlist0(Row).partname0 = Trim(Buildrec0.partname0).PadRight(45)
                ivlist0(Row).Points0 = Space(1)
                ivlist0(Row).cost0 = Space(10)
                ivlist0(Row).tax0 = Space(4)
                ivlist0(Row).Sell0 = Space(10)
                ivlist0(Row).Retail0 = Space(10)
                ivlist0(Row).TaxBeforMarkup0 = Trim(Buildrec0.TaxBeforMarkup0)
            End If
            ' After a line is written, Row must move to the next free line so the next pass or the
            ' closing line does not overwrite it. The Do loop always steps at least once, because
            ' the line just written is now occupied.
            Do
                'Find first empty line for detail
                If Row < 80 Then
                    partbox(Row).BackColor = RGB(240, 240, 240)
                    costbox(Row).BackColor = RGB(240, 240, 240)
                    taxbox(Row).BackColor = RGB(240, 240, 240)
                    sellbox(Row).BackColor = RGB(240, 240, 240)
                    Qtybox(Row).BackColor = RGB(240, 240, 240)
                    'Try a line below current empty line
                    Row = Row + 1
                    partbox(Row).BackColor = Color.White
                    costbox(Row).BackColor = RGB(240, 240, 240)
                    taxbox(Row).BackColor = RGB(240, 240, 240)
                    sellbox(Row).BackColor = RGB(240, 240, 240)
                    Qtybox(Row).BackColor = RGB(240, 240, 240)
                Else 'Row >= 80 | No empty line found to enter detail
                    ' Unlike the search at the top of the pass, running out of lines here ends
                    ' without a message box.
                    editBut_Click(Nothing, Nothing)
                    Exit Sub
                End If 'Row < 80
            Loop While Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" Or
                        Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0

        Next 'Get next invoice line

        'Put blank line after Build so people can not edit last BUILD line
        ivlist0(Row).recordNum0 = Space(5)
        ' The closing line is not cleared with cleanInvline first, so only the fields set here are
        ' overwritten. Its TaxBeforMarkup0 comes from the last component loaded.
        ivlist0(Row).linkQty0 = Space(6)
        ivlist0(Row).bin0 = Space(6)
        ivlist0(Row).FileName0 = Space(8)
        ivlist0(Row).Qty0 = Space(6)
        ivlist0(Row).partnum0 = ">".PadRight(15)
        ivlist0(Row).partname0 = "---------------------------------------------"
        ivlist0(Row).Points0 = Space(1)
        ivlist0(Row).cost0 = Space(10)
        ivlist0(Row).tax0 = Space(4)
        ivlist0(Row).Sell0 = Space(10)
        ivlist0(Row).Retail0 = Space(10)
        ivlist0(Row).TaxBeforMarkup0 = Trim(Buildrec0.TaxBeforMarkup0)

        ' Runs only after every build line is in place, so the recalculation sees the whole build.
        InvReTotal()

        ' The sound plays unless Isoundoff0 is "1". posdone.wav is a relative path, so it resolves
        ' against the current directory. On Error Resume Next stops a missing file or a playback
        ' error from ending the routine.
        If CompSetup0.Isoundoff0 <> "1" Then
            On Error Resume Next
            ' SoundPlayer.Play plays asynchronously, so the form does not wait for the sound to
            ' finish.
            Dim sound As New System.Media.SoundPlayer("posdone.wav")
            sound.Play()
        End If
    End Sub

    ''' <summary>
    ''' Puts the current part's note on the invoice as a text-only line. It uses the same
    ''' first-free-line search as addBuild. Unlike addBuild, Row is not advanced afterwards and
    ''' stays on the note line.
    ''' </summary>
    Private Sub addPartNote()
        'Add Part Note to Sales/Invoices --------------
        If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" Or
                    Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then
            Do
                'Find first empty line for detail
                If Row < 80 Then
                    partbox(Row).BackColor = RGB(240, 240, 240)
                    costbox(Row).BackColor = RGB(240, 240, 240)
                    taxbox(Row).BackColor = RGB(240, 240, 240)
                    sellbox(Row).BackColor = RGB(240, 240, 240)
                    Qtybox(Row).BackColor = RGB(240, 240, 240)
                    'Try a line below current empty line
                    Row = Row + 1
                    partbox(Row).BackColor = Color.White
                    costbox(Row).BackColor = RGB(240, 240, 240)
                    taxbox(Row).BackColor = RGB(240, 240, 240)
                    sellbox(Row).BackColor = RGB(240, 240, 240)
                    Qtybox(Row).BackColor = RGB(240, 240, 240)
                Else 'Row >= 80 | No empty line found to enter detail
                    MsgBox("BW did not find a blank line on this Invoice or Invoice full")
                    editBut_Click(Nothing, Nothing)
                    Exit Sub
                End If 'Row < 80
            Loop While Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" Or
                    Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0
        End If

        cleanInvline(ivlist0(Row))
        ivlist0(Row).recordNum0 = Space(5)
        ivlist0(Row).linkQty0 = Space(6)
        ivlist0(Row).bin0 = Space(6)
        ivlist0(Row).FileName0 = Space(8)
        ivlist0(Row).Qty0 = Space(6)
        ' The note's first character is skipped. Characters 2 to 16 become the part number.
        ' PadRight makes sure a short note yields spaces rather than an empty field.
        ivlist0(Row).partnum0 = Mid$(partrec0.partnote0.PadRight(15), 2, 15)
        ' Characters 17 onwards fill the 45-character name. Because the note is padded to 45
        ' first, a note of 16 characters or fewer still gives a name of 29 spaces.
        ivlist0(Row).partname0 = Mid$(partrec0.partnote0.PadRight(45), 17, 45)
        ivlist0(Row).Points0 = Space(1)
        ivlist0(Row).cost0 = Space(10)
        ivlist0(Row).tax0 = Space(4)
        ivlist0(Row).Sell0 = Space(10)
        ivlist0(Row).Retail0 = Space(10)
        ' A note line has no tax behaviour, so TaxBeforMarkup0 is fixed at "0" and not copied from
        ' a part record.
        ivlist0(Row).TaxBeforMarkup0 = "0"

        'Redisplay updated Invoice
        InvReTotal()
    End Sub

    Private Sub VTotBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VTotBut.Click
        ' Sets the edit button panel to 70 high and shows ReturnBut. Nothing else changes.
        EditButPanel.Height = 70
        ReturnBut.Visible = True
    End Sub

    Private Sub partCol_MouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick, TextBox40.MouseClick, TextBox21.MouseClick,
            TextBox22.MouseClick, TextBox23.MouseClick, TextBox24.MouseClick, TextBox25.MouseClick, TextBox26.MouseClick,
            TextBox27.MouseClick, TextBox28.MouseClick, TextBox29.MouseClick, TextBox30.MouseClick, TextBox31.MouseClick,
            TextBox32.MouseClick, TextBox33.MouseClick, TextBox34.MouseClick, TextBox35.MouseClick, TextBox36.MouseClick,
            TextBox37.MouseClick, TextBox38.MouseClick, TextBox39.MouseClick, TextBox41.MouseClick, TextBox42.MouseClick,
            TextBox43.MouseClick, TextBox44.MouseClick, TextBox45.MouseClick, TextBox46.MouseClick, TextBox47.MouseClick,
            TextBox48.MouseClick, TextBox49.MouseClick, TextBox50.MouseClick, TextBox51.MouseClick, TextBox52.MouseClick,
            TextBox53.MouseClick, TextBox54.MouseClick, TextBox55.MouseClick, TextBox56.MouseClick, TextBox57.MouseClick,
            TextBox58.MouseClick, TextBox59.MouseClick, TextBox60.MouseClick, TextBox61.MouseClick, TextBox62.MouseClick,
            TextBox63.MouseClick, TextBox64.MouseClick, TextBox65.MouseClick, TextBox66.MouseClick, TextBox67.MouseClick,
            TextBox68.MouseClick, TextBox69.MouseClick, TextBox70.MouseClick, TextBox71.MouseClick, TextBox72.MouseClick,
            TextBox73.MouseClick, TextBox74.MouseClick, TextBox75.MouseClick, TextBox76.MouseClick, TextBox77.MouseClick,
            TextBox78.MouseClick, TextBox79.MouseClick, TextBox80.MouseClick, TextBox20.MouseClick, TextBox19.MouseClick,
            TextBox18.MouseClick, TextBox17.MouseClick, TextBox16.MouseClick, TextBox15.MouseClick, TextBox14.MouseClick,
            TextBox13.MouseClick, TextBox12.MouseClick, TextBox11.MouseClick, TextBox10.MouseClick, TextBox9.MouseClick,
            TextBox8.MouseClick, TextBox7.MouseClick, TextBox6.MouseClick, TextBox5.MouseClick, TextBox4.MouseClick,
            TextBox3.MouseClick, TextBox2.MouseClick

        ' Each of the 80 part-column boxes carries its line number in its Tag. In InvMode 0 a
        ' click sets Row from that Tag and col to 1, then opens editing through editBut_Click.
        ' With Option Strict Off, .tag and .select() are resolved at run time.
        If InvMode = 0 Then
            Beep()
            Row = Val(eventSender.tag)
            col = 1
            editBut_Click(eventSender, eventArgs)
        ElseIf IvTopRec0.Stat0 = "P" And InvMode > 0 Then
            Beep()
            MsgBox("Parts on Paid Invoices can not be changed." & vbCr & "To Edit, change Invoice Status to Not Paid", MsgBoxStyle.Critical, "Edit Invoice Bottom")
        Else
            'Only gets here for Purchase Order because all columns can be edited
            eventSender.select()
        End If
    End Sub

    ''' <summary>
    ''' Same as the part column but with col 2. There is no Else branch, so in other modes on unpaid
    ''' invoices the click gets normal text-box behaviour.
    ''' </summary>
    Private Sub costcol_Mouseclick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TextBox81.MouseClick, TextBox120.MouseClick, TextBox101.MouseClick,
            TextBox102.MouseClick, TextBox103.MouseClick, TextBox104.MouseClick, TextBox105.MouseClick, TextBox106.MouseClick,
            TextBox107.MouseClick, TextBox108.MouseClick, TextBox109.MouseClick, TextBox110.MouseClick, TextBox111.MouseClick,
            TextBox112.MouseClick, TextBox113.MouseClick, TextBox114.MouseClick, TextBox115.MouseClick, TextBox116.MouseClick,
            TextBox117.MouseClick, TextBox118.MouseClick, TextBox141.MouseClick, TextBox142.MouseClick, TextBox143.MouseClick,
            TextBox144.MouseClick, TextBox145.MouseClick, TextBox146.MouseClick, TextBox147.MouseClick, TextBox148.MouseClick,
            TextBox149.MouseClick, TextBox150.MouseClick, TextBox151.MouseClick, TextBox152.MouseClick, TextBox153.MouseClick,
            TextBox154.MouseClick, TextBox155.MouseClick, TextBox156.MouseClick, TextBox157.MouseClick, TextBox158.MouseClick,
            TextBox159.MouseClick, TextBox160.MouseClick, TextBox92.MouseClick, TextBox93.MouseClick, TextBox94.MouseClick,
            TextBox95.MouseClick, TextBox96.MouseClick, TextBox97.MouseClick, TextBox98.MouseClick, TextBox99.MouseClick,
            TextBox100.MouseClick, TextBox86.MouseClick, TextBox87.MouseClick, TextBox88.MouseClick, TextBox89.MouseClick,
            TextBox90.MouseClick, TextBox91.MouseClick, TextBox84.MouseClick, TextBox85.MouseClick, TextBox83.MouseClick,
            TextBox82.MouseClick, TextBox119.MouseClick, TextBox121.MouseClick, TextBox122.MouseClick, TextBox123.MouseClick,
            TextBox124.MouseClick, TextBox125.MouseClick, TextBox126.MouseClick, TextBox127.MouseClick, TextBox128.MouseClick,
            TextBox129.MouseClick, TextBox130.MouseClick, TextBox131.MouseClick, TextBox132.MouseClick, TextBox133.MouseClick,
            TextBox134.MouseClick, TextBox135.MouseClick, TextBox136.MouseClick, TextBox137.MouseClick, TextBox138.MouseClick,
            TextBox139.MouseClick, TextBox140.MouseClick

        If InvMode = 0 Then
            Beep()
            Row = Val(eventSender.tag)
            col = 2
            editBut_Click(eventSender, eventArgs)
        ElseIf IvTopRec0.Stat0 = "P" And InvMode > 0 Then
            Beep()
            MsgBox("Parts on Paid Invoices can not be changed." & vbCr & "To Edit, change Invoice Status to Not Paid", MsgBoxStyle.Critical, "Edit Invoice Bottom")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Tax column handler: col 3. Otherwise it matches the cost column handler.
    ''' </summary>
    Private Sub taxCol_MouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TextBox161.MouseClick, TextBox181.MouseClick, TextBox182.MouseClick,
            TextBox183.MouseClick, TextBox184.MouseClick, TextBox185.MouseClick, TextBox186.MouseClick, TextBox187.MouseClick,
            TextBox188.MouseClick, TextBox189.MouseClick, TextBox190.MouseClick, TextBox191.MouseClick, TextBox192.MouseClick,
            TextBox193.MouseClick, TextBox194.MouseClick, TextBox195.MouseClick, TextBox196.MouseClick, TextBox197.MouseClick,
            TextBox198.MouseClick, TextBox199.MouseClick, TextBox200.MouseClick, TextBox201.MouseClick, TextBox202.MouseClick,
            TextBox203.MouseClick, TextBox204.MouseClick, TextBox205.MouseClick, TextBox206.MouseClick, TextBox207.MouseClick,
            TextBox208.MouseClick, TextBox209.MouseClick, TextBox210.MouseClick, TextBox211.MouseClick, TextBox212.MouseClick,
            TextBox213.MouseClick, TextBox214.MouseClick, TextBox215.MouseClick, TextBox216.MouseClick, TextBox217.MouseClick,
            TextBox218.MouseClick, TextBox219.MouseClick, TextBox220.MouseClick, TextBox224.MouseClick, TextBox225.MouseClick,
            TextBox226.MouseClick, TextBox227.MouseClick, TextBox228.MouseClick, TextBox229.MouseClick, TextBox230.MouseClick,
            TextBox231.MouseClick, TextBox232.MouseClick, TextBox233.MouseClick, TextBox234.MouseClick, TextBox235.MouseClick,
            TextBox236.MouseClick, TextBox237.MouseClick, TextBox238.MouseClick, TextBox239.MouseClick, TextBox240.MouseClick,
            TextBox221.MouseClick, TextBox222.MouseClick, TextBox223.MouseClick, TextBox162.MouseClick, TextBox163.MouseClick,
            TextBox164.MouseClick, TextBox165.MouseClick, TextBox166.MouseClick, TextBox167.MouseClick, TextBox168.MouseClick,
            TextBox169.MouseClick, TextBox170.MouseClick, TextBox171.MouseClick, TextBox172.MouseClick, TextBox173.MouseClick,
            TextBox174.MouseClick, TextBox175.MouseClick, TextBox176.MouseClick, TextBox177.MouseClick, TextBox178.MouseClick,
            TextBox179.MouseClick, TextBox180.MouseClick

        If InvMode = 0 Then
            Beep()
            Row = Val(eventSender.tag)
            col = 3
            editBut_Click(eventSender, eventArgs)
        ElseIf IvTopRec0.Stat0 = "P" And InvMode > 0 Then
            Beep()
            MsgBox("Parts on Paid Invoices can not be changed." & vbCr & "To Edit, change Invoice Status to Not Paid", MsgBoxStyle.Critical, "Edit Invoice Bottom")
        End If
    End Sub

    ''' <summary>
    ''' Sell column handler: col 4. Otherwise it matches the cost column handler.
    ''' </summary>
    Private Sub sellCol_MouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TextBox241.MouseClick, TextBox261.MouseClick, TextBox262.MouseClick,
            TextBox263.MouseClick, TextBox264.MouseClick, TextBox265.MouseClick, TextBox266.MouseClick, TextBox267.MouseClick,
            TextBox268.MouseClick, TextBox269.MouseClick, TextBox270.MouseClick, TextBox271.MouseClick, TextBox272.MouseClick,
            TextBox273.MouseClick, TextBox274.MouseClick, TextBox275.MouseClick, TextBox276.MouseClick, TextBox277.MouseClick,
            TextBox278.MouseClick, TextBox279.MouseClick, TextBox280.MouseClick, TextBox281.MouseClick, TextBox282.MouseClick,
            TextBox283.MouseClick, TextBox284.MouseClick, TextBox285.MouseClick, TextBox286.MouseClick, TextBox287.MouseClick,
            TextBox288.MouseClick, TextBox289.MouseClick, TextBox290.MouseClick, TextBox291.MouseClick, TextBox292.MouseClick,
            TextBox293.MouseClick, TextBox294.MouseClick, TextBox295.MouseClick, TextBox296.MouseClick, TextBox297.MouseClick,
            TextBox298.MouseClick, TextBox299.MouseClick, TextBox300.MouseClick, TextBox301.MouseClick, TextBox302.MouseClick,
            TextBox303.MouseClick, TextBox304.MouseClick, TextBox305.MouseClick, TextBox306.MouseClick, TextBox307.MouseClick,
            TextBox308.MouseClick, TextBox309.MouseClick, TextBox310.MouseClick, TextBox311.MouseClick, TextBox312.MouseClick,
            TextBox313.MouseClick, TextBox314.MouseClick, TextBox315.MouseClick, TextBox316.MouseClick, TextBox317.MouseClick,
            TextBox318.MouseClick, TextBox319.MouseClick, TextBox320.MouseClick, TextBox242.MouseClick, TextBox243.MouseClick,
            TextBox244.MouseClick, TextBox245.MouseClick, TextBox246.MouseClick, TextBox247.MouseClick, TextBox248.MouseClick,
            TextBox249.MouseClick, TextBox250.MouseClick, TextBox251.MouseClick, TextBox252.MouseClick, TextBox253.MouseClick,
            TextBox254.MouseClick, TextBox255.MouseClick, TextBox256.MouseClick, TextBox257.MouseClick, TextBox258.MouseClick,
            TextBox259.MouseClick, TextBox260.MouseClick

        If InvMode = 0 Then
            Beep()
            Row = Val(eventSender.tag)
            col = 4
            editBut_Click(eventSender, eventArgs)
        ElseIf IvTopRec0.Stat0 = "P" And InvMode > 0 Then
            Beep()
            MsgBox("Parts on Paid Invoices can not be changed." & vbCr & "To Edit, change Invoice Status to Not Paid", MsgBoxStyle.Critical, "Edit Invoice Bottom")
        End If
    End Sub

    ''' <summary>
    ''' Quantity column handler: col 5. Otherwise it matches the cost column handler.
    ''' </summary>
    Private Sub qtyCol_MouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TextBox321.MouseClick, TextBox361.MouseClick, TextBox362.MouseClick,
            TextBox363.MouseClick, TextBox364.MouseClick, TextBox365.MouseClick, TextBox366.MouseClick, TextBox367.MouseClick,
            TextBox368.MouseClick, TextBox369.MouseClick, TextBox370.MouseClick, TextBox371.MouseClick, TextBox372.MouseClick,
            TextBox373.MouseClick, TextBox374.MouseClick, TextBox375.MouseClick, TextBox376.MouseClick, TextBox377.MouseClick,
            TextBox378.MouseClick, TextBox379.MouseClick, TextBox380.MouseClick, TextBox341.MouseClick, TextBox342.MouseClick,
            TextBox343.MouseClick, TextBox344.MouseClick, TextBox345.MouseClick, TextBox346.MouseClick, TextBox347.MouseClick,
            TextBox348.MouseClick, TextBox349.MouseClick, TextBox350.MouseClick, TextBox351.MouseClick, TextBox352.MouseClick,
            TextBox353.MouseClick, TextBox354.MouseClick, TextBox355.MouseClick, TextBox356.MouseClick, TextBox357.MouseClick,
            TextBox358.MouseClick, TextBox359.MouseClick, TextBox360.MouseClick, TextBox381.MouseClick, TextBox382.MouseClick,
            TextBox383.MouseClick, TextBox384.MouseClick, TextBox385.MouseClick, TextBox386.MouseClick, TextBox387.MouseClick,
            TextBox388.MouseClick, TextBox389.MouseClick, TextBox390.MouseClick, TextBox391.MouseClick, TextBox392.MouseClick,
            TextBox393.MouseClick, TextBox394.MouseClick, TextBox395.MouseClick, TextBox396.MouseClick, TextBox397.MouseClick,
            TextBox398.MouseClick, TextBox399.MouseClick, TextBox400.MouseClick, TextBox322.MouseClick, TextBox323.MouseClick,
            TextBox324.MouseClick, TextBox325.MouseClick, TextBox326.MouseClick, TextBox327.MouseClick, TextBox328.MouseClick,
            TextBox329.MouseClick, TextBox330.MouseClick, TextBox331.MouseClick, TextBox332.MouseClick, TextBox333.MouseClick,
            TextBox334.MouseClick, TextBox335.MouseClick, TextBox336.MouseClick, TextBox337.MouseClick, TextBox338.MouseClick,
            TextBox339.MouseClick, TextBox340.MouseClick

        If InvMode = 0 Then
            Beep()
            Row = Val(eventSender.tag)
            col = 5
            editBut_Click(eventSender, eventArgs)
        ElseIf IvTopRec0.Stat0 = "P" And InvMode > 0 Then
            Beep()
            MsgBox("Parts on Paid Invoices can not be changed." & vbCr & "To Edit, change Invoice Status to Not Paid", MsgBoxStyle.Critical, "Edit Invoice Bottom")
        End If
    End Sub

    Private Sub emailsaveBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles emailsaveBut.Click
        'Save Invoice then Email it
        SaveBut_Click(eventSender, eventArgs)
        ' The email runs straight after the save. SaveBut_Click is a Sub and returns nothing, so
        ' the email is sent whether or not the save finished.
        EmailBut_Click(eventSender, eventArgs)
    End Sub

    Private Sub spellBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles spellBut.Click
        ' The five header fields are checked in a fixed order. Each corrected string is written
        ' back before the cancel test, so a cancel keeps the fields already checked.
        namebox.Text = C1Spell1.CheckString(namebox.Text, CType(1, C1.Win.C1Spell.BadWordDialogEnum))
        If C1Spell1.CancelSpelling = True Then Exit Sub
        firstBox.Text = C1Spell1.CheckString(firstBox.Text, CType(1, C1.Win.C1Spell.BadWordDialogEnum))
        If C1Spell1.CancelSpelling = True Then Exit Sub
        contactBox.Text = C1Spell1.CheckString(contactBox.Text, CType(1, C1.Win.C1Spell.BadWordDialogEnum))
        If C1Spell1.CancelSpelling = True Then Exit Sub
        addBox.Text = C1Spell1.CheckString(addBox.Text, CType(1, C1.Win.C1Spell.BadWordDialogEnum))
        If C1Spell1.CancelSpelling = True Then Exit Sub
        CityBox.Text = C1Spell1.CheckString(CityBox.Text, CType(1, C1.Win.C1Spell.BadWordDialogEnum))
        If C1Spell1.CancelSpelling = True Then Exit Sub

        'Loop through 'views' for each invoice line and prepare string for spell checking
        H = 1
        Do
            ' Lines with a blank part number and name are skipped, so cost-only lines are never
            ' sent to the checker.
            If Trim(ivlist0(H).partnum0.PadRight(15) & ivlist0(H).partname0.PadRight(45)) <> "" Then

                ' A line with a file name is tied to a stored part, so only its name is checked
                ' and the part number is left unchanged. Free lines check the part number and name
                ' joined as one 60-character string.
                If Trim(ivlist0(H).FileName0) <> "" Then
                    A = ivlist0(H).partname0.PadRight(45)
                Else
                    A = ivlist0(H).partnum0.PadRight(15) & ivlist0(H).partname0.PadRight(45)
                End If

                A = C1Spell1.CheckString(A, CType(1, C1.Win.C1Spell.BadWordDialogEnum))

                If Trim(ivlist0(H).FileName0) <> "" Then
                    ivlist0(H).partname0 = A.PadRight(45)
                    ' The display adds a space between part number and name for file-linked lines.
                    ' Free lines are shown as one run, because the part number field is already 15
                    ' wide.
                    partbox(H).Text = RTrim(ivlist0(H).partnum0 & " " & ivlist0(H).partname0)
                Else
                    ' The checked text is padded to 60 and split back at the fixed widths:
                    ' characters 1 to 15 become the part number and 16 to 60 the name. Text pushed
                    ' past 60 characters by corrections is dropped.
                    ivlist0(H).partnum0 = Mid$(A.PadRight(60), 1, 15)
                    ivlist0(H).partname0 = Mid$(A.PadRight(60), 16, 45)
                    partbox(H).Text = RTrim(ivlist0(H).partnum0 & ivlist0(H).partname0)
                End If

                ' Cancelling is checked after the line is written back, so the line in progress
                ' keeps its corrections.
                If C1Spell1.CancelSpelling = True Then
                    Exit Sub
                End If
            End If
            H = H + 1
        Loop Until H > 80
        ' MessageBox.Show is Shared, so calling it through this Nothing variable does not
        ' dereference the variable.
        Dim myMessageBox As MessageBox = Nothing
        ' Return value is Button clicked
        myMessageBox.Show("**** SPELL CHECKING FINISHED. ****", "Spelling", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub NotesBox_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NotesBox.Enter
        ' Each time the box gets focus, it is handed to C1Spell1.CheckTyping. The address and name
        ' boxes below do the same.
        C1Spell1.CheckTyping(NotesBox)
    End Sub

    Private Sub spellnoteBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles spellnoteBut.Click
        'Spell check just the Notes box
        NotesBox.Text = C1Spell1.CheckString(NotesBox.Text, CType(1, C1.Win.C1Spell.BadWordDialogEnum))
        ' Cancelling skips the "finished" message. The Notes text already holds whatever
        ' CheckString returned.
        If C1Spell1.CancelSpelling = True Then Exit Sub
        Dim myMessageBox As MessageBox = Nothing
        ' Return value is Button clicked
        myMessageBox.Show("**** SPELL CHECKING FINISHED. ****", "Spelling", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub namebox_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles namebox.Enter
        C1Spell1.CheckTyping(namebox)
    End Sub

    Private Sub firstBox_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles firstBox.Enter
        C1Spell1.CheckTyping(firstBox)
    End Sub

    Private Sub contactBox_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles contactBox.Enter
        'Display if contact name changeable ---------------------------- 
        If Val(contactNumbox.Text) < 1 Or Val(contactNumbox.Text) > 5 Then
            contactNumbox.Text = "1"
        End If
        C1Spell1.CheckTyping(contactBox)
        ' The contact is editable when the account number is 1 or the selected contact's position
        ' starts with "*". Otherwise the box is made read-only and the contacts screen is opened.
        If Val(IvTopRec0.Actnum0) = 1 Or
                        Mid$(contactaray0.cLine0(Val(contactNumbox.Text) - 1).cposition0, 1, 1) = "*" Then
            'Allow contact changes in Unprotected accnts
            contactBox.ReadOnly = False
        Else
            contactBox.ReadOnly = True
            contactsBut_Click(eventSender, eventArgs)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves the phone, mobile, fax and contact number boxes. It uses the same 1-to-5
    ''' clamp and edit rule as contactBox_Enter, but sets ReadOnly on whichever box raised Enter,
    ''' through late binding.
    ''' </summary>
    Private Sub PhBox_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PhBox.Enter,
                       MobBox.Enter, FaxBox.Enter, contactNumbox.Enter
        'Display if contact phone changable ---------------------------- 
        If Val(contactNumbox.Text) < 1 Or Val(contactNumbox.Text) > 5 Then
            contactNumbox.Text = "1"
        End If
        If Val(IvTopRec0.Actnum0) = 1 Or
                        Mid$(contactaray0.cLine0(Val(contactNumbox.Text) - 1).cposition0, 1, 1) = "*" Then
            'Allow contact Phone changes in Unprotected accnts
            eventSender.ReadOnly = False
        Else
            eventSender.ReadOnly = True
            contactsBut_Click(eventSender, eventArgs)
        End If
    End Sub

    Private Sub addBox_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles addBox.Enter
        C1Spell1.CheckTyping(addBox)
    End Sub

    Private Sub CityBox_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CityBox.Enter
        C1Spell1.CheckTyping(CityBox)
    End Sub

    Private Sub namebox_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles namebox.Leave, firstBox.Leave, contactBox.Leave, addBox.Leave
        ' On leaving any of the four name and address boxes, its text is passed through BCaseF and
        ' replaced with the result.
        eventSender.text = BCaseF(eventSender.text.ToString, 0, 0)
    End Sub

    Private Sub pointTxtBox_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles pointTxtBox.Enter
        If Row = 0 Then Row = 1
        ' Setting Text here raises TextChanged, which writes the same value straight back into
        ' Points0.
        pointTxtBox.Text = ivlist0(Row).Points0
    End Sub

    Private Sub pointTxtBox_MouseEnter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles pointTxtBox.MouseEnter
        ' The box's Tag holds its help text, which is shown in helpbox when the mouse moves over
        ' it.
        helpbox.Text = eventSender.tag
    End Sub

    Private Sub pointTxtBox_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles pointTxtBox.TextChanged
        If Row = 0 Then Row = 1
        ' Every keystroke is copied into the current line's Points0, so the line record always
        ' matches the box.
        ivlist0(Row).Points0 = pointTxtBox.Text
    End Sub
#End Region

End Class
