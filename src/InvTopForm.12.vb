' Handles editing on an invoice form: a grid of text boxes for the tax, sell and quantity columns,
' plus the header fields, invoice navigation and some setup check boxes. Each column box stores
' its row index in its Tag, and the handlers write the edited value back into ivlist0 for that
' row. They then call calcBotLine for the row and call InvReTotal when focus moves to a different
' row. All column handlers share the form-level Row, lastrow, InvMode and IvTopRec0.Stat0. Edits
' are refused while InvMode is 0 or the invoice status is "P". Check-box settings are copied into
' CompSetup0 flags of "1" or "0" and written out through saveone.
Imports RareFind.DigitalDocumentCreation
Imports C1.Win.C1Spell
'this form makes up the central section of how the program works
'it contains calls to all other forms, contains edits to the invoiceitems
Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

#Region "Edit Control"
    'Edit controls
#Region "invbox"
    ''' <summary>
    ''' Holds the markup last worked out by TGetMarkupF for the sell box under the mouse or in
    ''' focus, so it can be shown in the marktag label.
    ''' </summary>
    Private markupval As Decimal

    ''' <summary>
    ''' Shared Leave handler for every box in the tax column; sender.Tag gives the row. It
    ''' normalises the typed tax into the fixed-width tax0 field and then recalculates that row.
    ''' </summary>
    Private Sub TaxCol_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox161.Leave, TextBox181.Leave, TextBox182.Leave, TextBox183.Leave, TextBox184.Leave, TextBox185.Leave, TextBox186.Leave, TextBox187.Leave, TextBox188.Leave, TextBox189.Leave, TextBox190.Leave, TextBox191.Leave, TextBox192.Leave, TextBox193.Leave, TextBox194.Leave, TextBox195.Leave, TextBox196.Leave, TextBox197.Leave, TextBox198.Leave, TextBox199.Leave, TextBox200.Leave, TextBox201.Leave, TextBox202.Leave, TextBox203.Leave, TextBox204.Leave, TextBox205.Leave, TextBox206.Leave, TextBox207.Leave, TextBox208.Leave, TextBox209.Leave, TextBox210.Leave, TextBox211.Leave, TextBox212.Leave, TextBox213.Leave, TextBox214.Leave, TextBox215.Leave, TextBox216.Leave, TextBox217.Leave, TextBox218.Leave, TextBox219.Leave, TextBox220.Leave, TextBox224.Leave, TextBox225.Leave, TextBox226.Leave, TextBox227.Leave, TextBox228.Leave, TextBox229.Leave, TextBox230.Leave, TextBox231.Leave, TextBox232.Leave, TextBox233.Leave, TextBox234.Leave, TextBox235.Leave, TextBox236.Leave, TextBox237.Leave, TextBox238.Leave, TextBox239.Leave, TextBox240.Leave, TextBox221.Leave, TextBox222.Leave, TextBox223.Leave, TextBox162.Leave, TextBox163.Leave, TextBox164.Leave, TextBox165.Leave, TextBox166.Leave, TextBox167.Leave, TextBox168.Leave, TextBox169.Leave, TextBox170.Leave, TextBox171.Leave, TextBox172.Leave, TextBox173.Leave, TextBox174.Leave, TextBox175.Leave, TextBox176.Leave, TextBox177.Leave, TextBox178.Leave, TextBox179.Leave, TextBox180.Leave
        ' Nothing is written back while the form is in view mode (InvMode 0) or the invoice status
        ' is "P".
        If InvMode = 0 Or IvTopRec0.Stat0 = "P" Then Exit Sub
        Row = CInt(sender.tag)
        ' Rows whose part number starts with "- SUB-TOTAL -" or "- TOTAL -" are summary lines, so
        ' their tax box is blanked and never stores a rate.
        If UCase(Mid(ivlist0(Row).partnum0, 1, 13)) = "- SUB-TOTAL -" Or UCase(Mid(ivlist0(Row).partnum0, 1, 9)) = "- TOTAL -" Then
            taxbox(Row).Text = "    "
        ElseIf Val(CompSetup0.autotax0) = 1 And taxbox(Row).Text = "" And Val(ivlist0(Row).cost0) <> 0 Then
            If notaxCk.Checked Then taxbox(Row).Text = Trim(AllSetup0.taxdefault0)
        End If
        ' tax0 is four characters wide. A typed "10" is stored as "10  ". A zero or non-numeric
        ' entry on a costed row becomes "0   ", and on an uncosted row it stays blank.
        If Val(taxbox(Row).Text) <> 0 Then
            ivlist0(Row).tax0 = Val(taxbox(Row).Text).ToString.PadRight(4)
        ElseIf Val(ivlist0(Row).cost0) <> 0 Then
            ivlist0(Row).tax0 = "0   "
        Else
            ivlist0(Row).tax0 = "    "
        End If
        ' The row is recalculated after the tax is stored, because calcBotLine reads the row from
        ' ivlist0 rather than from the text box.
        calcBotLine(Row)
    End Sub

    ''' <summary>
    ''' Shared MouseEnter handler for the sell column. It shows the entry help and, for invoices
    ''' with status "P", a floating label with the row's markup.
    ''' </summary>
    Private Sub SellCol_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox241.MouseEnter, TextBox261.MouseEnter, TextBox262.MouseEnter, TextBox263.MouseEnter, TextBox264.MouseEnter, TextBox265.MouseEnter, TextBox266.MouseEnter, TextBox267.MouseEnter, TextBox268.MouseEnter, TextBox269.MouseEnter, TextBox270.MouseEnter, TextBox271.MouseEnter, TextBox272.MouseEnter, TextBox273.MouseEnter, TextBox274.MouseEnter, TextBox275.MouseEnter, TextBox276.MouseEnter, TextBox277.MouseEnter, TextBox278.MouseEnter, TextBox279.MouseEnter, TextBox280.MouseEnter, TextBox281.MouseEnter, TextBox282.MouseEnter, TextBox283.MouseEnter, TextBox284.MouseEnter, TextBox285.MouseEnter, TextBox286.MouseEnter, TextBox287.MouseEnter, TextBox288.MouseEnter, TextBox289.MouseEnter, TextBox290.MouseEnter, TextBox291.MouseEnter, TextBox292.MouseEnter, TextBox293.MouseEnter, TextBox294.MouseEnter, TextBox295.MouseEnter, TextBox296.MouseEnter, TextBox297.MouseEnter, TextBox298.MouseEnter, TextBox299.MouseEnter, TextBox300.MouseEnter, TextBox301.MouseEnter, TextBox302.MouseEnter, TextBox303.MouseEnter, TextBox304.MouseEnter, TextBox305.MouseEnter, TextBox306.MouseEnter, TextBox307.MouseEnter, TextBox308.MouseEnter, TextBox309.MouseEnter, TextBox310.MouseEnter, TextBox311.MouseEnter, TextBox312.MouseEnter, TextBox313.MouseEnter, TextBox314.MouseEnter, TextBox315.MouseEnter, TextBox316.MouseEnter, TextBox317.MouseEnter, TextBox318.MouseEnter, TextBox319.MouseEnter, TextBox320.MouseEnter, TextBox242.MouseEnter, TextBox243.MouseEnter, TextBox244.MouseEnter, TextBox245.MouseEnter, TextBox246.MouseEnter, TextBox247.MouseEnter, TextBox248.MouseEnter, TextBox249.MouseEnter, TextBox250.MouseEnter, TextBox251.MouseEnter, TextBox252.MouseEnter, TextBox253.MouseEnter, TextBox254.MouseEnter, TextBox255.MouseEnter, TextBox256.MouseEnter, TextBox257.MouseEnter, TextBox258.MouseEnter, TextBox259.MouseEnter, TextBox260.MouseEnter
        helpbox.Text = "Enter full sell price + tax.  To enter ex-tax type amount+'X'.  To markup cost, type percentage+'M'or'%'or'P'.   To discount existing amount type discount+'D'.  Type 'R' to Recalc"
        temprow = CInt(sender.tag)
        ' The hover label appears only on "P" status invoices with marktagCk checked and a
        ' non-zero cost. In edit mode the same label is shown by SellCol_Enter instead.
        If IvTopRec0.Stat0 = "P" And marktagCk.Checked And Val(ivlist0(temprow).cost0) <> 0 Then
            markupval = TGetMarkupF(Val(ivlist0(temprow).cost0), Val(ivlist0(temprow).Sell0), Val(ivlist0(temprow).tax0), Val(ivlist0(temprow).TaxBeforMarkup0))
            ' The label goes 12 pixels above the box unless the box is within 18 pixels of the top
            ' of its container. In that case it goes 18 pixels below, so it is not clipped.
            If CInt(Val(sender.top)) > 18 Then
                marktag.Top = CInt(Val(sender.top)) - 12
            Else
                marktag.Top = CInt(Val(sender.top)) + 18
            End If
            marktag.Left = CInt(Val(sender.left)) - 40
            ' The "%" format multiplies by 100, so a markupval of 0.25 is shown as "25.00%", with
            ' up to four decimals.
            marktag.Text = Format(markupval, "0.00##%")
            marktag.Visible = True
        End If
    End Sub

    Private Sub sellcol_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox241.MouseLeave, TextBox261.MouseLeave, TextBox262.MouseLeave, TextBox263.MouseLeave, TextBox264.MouseLeave, TextBox265.MouseLeave, TextBox266.MouseLeave, TextBox267.MouseLeave, TextBox268.MouseLeave, TextBox269.MouseLeave, TextBox270.MouseLeave, TextBox271.MouseLeave, TextBox272.MouseLeave, TextBox273.MouseLeave, TextBox274.MouseLeave, TextBox275.MouseLeave, TextBox276.MouseLeave, TextBox277.MouseLeave, TextBox278.MouseLeave, TextBox279.MouseLeave, TextBox280.MouseLeave, TextBox281.MouseLeave, TextBox282.MouseLeave, TextBox283.MouseLeave, TextBox284.MouseLeave, TextBox285.MouseLeave, TextBox286.MouseLeave, TextBox287.MouseLeave, TextBox288.MouseLeave, TextBox289.MouseLeave, TextBox290.MouseLeave, TextBox291.MouseLeave, TextBox292.MouseLeave, TextBox293.MouseLeave, TextBox294.MouseLeave, TextBox295.MouseLeave, TextBox296.MouseLeave, TextBox297.MouseLeave, TextBox298.MouseLeave, TextBox299.MouseLeave, TextBox300.MouseLeave, TextBox301.MouseLeave, TextBox302.MouseLeave, TextBox303.MouseLeave, TextBox304.MouseLeave, TextBox305.MouseLeave, TextBox306.MouseLeave, TextBox307.MouseLeave, TextBox308.MouseLeave, TextBox309.MouseLeave, TextBox310.MouseLeave, TextBox311.MouseLeave, TextBox312.MouseLeave, TextBox313.MouseLeave, TextBox314.MouseLeave, TextBox315.MouseLeave, TextBox316.MouseLeave, TextBox317.MouseLeave, TextBox318.MouseLeave, TextBox319.MouseLeave, TextBox320.MouseLeave, TextBox242.MouseLeave, TextBox243.MouseLeave, TextBox244.MouseLeave, TextBox245.MouseLeave, TextBox246.MouseLeave, TextBox247.MouseLeave, TextBox248.MouseLeave, TextBox249.MouseLeave, TextBox250.MouseLeave, TextBox251.MouseLeave, TextBox252.MouseLeave, TextBox253.MouseLeave, TextBox254.MouseLeave, TextBox255.MouseLeave, TextBox256.MouseLeave, TextBox257.MouseLeave, TextBox258.MouseLeave, TextBox259.MouseLeave, TextBox260.MouseLeave
        ' Hides the markup label on mouse leave, but only for "P" status invoices. In edit mode
        ' the label stays until SellCol_Leave hides it.
        If IvTopRec0.Stat0 = "P" Then marktag.Visible = False
    End Sub

    ''' <summary>
    ''' Shared Enter handler for the sell column. It blocks editing in view mode, highlights the
    ''' active box and fills in a missing sell price from cost plus tax.
    ''' </summary>
    Private Sub SellCol_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox241.Enter, TextBox261.Enter, TextBox262.Enter, TextBox263.Enter, TextBox264.Enter, TextBox265.Enter, TextBox266.Enter, TextBox267.Enter, TextBox268.Enter, TextBox269.Enter, TextBox270.Enter, TextBox271.Enter, TextBox272.Enter, TextBox273.Enter, TextBox274.Enter, TextBox275.Enter, TextBox276.Enter, TextBox277.Enter, TextBox278.Enter, TextBox279.Enter, TextBox280.Enter, TextBox281.Enter, TextBox282.Enter, TextBox283.Enter, TextBox284.Enter, TextBox285.Enter, TextBox286.Enter, TextBox287.Enter, TextBox288.Enter, TextBox289.Enter, TextBox290.Enter, TextBox291.Enter, TextBox292.Enter, TextBox293.Enter, TextBox294.Enter, TextBox295.Enter, TextBox296.Enter, TextBox297.Enter, TextBox298.Enter, TextBox299.Enter, TextBox300.Enter, TextBox301.Enter, TextBox302.Enter, TextBox303.Enter, TextBox304.Enter, TextBox305.Enter, TextBox306.Enter, TextBox307.Enter, TextBox308.Enter, TextBox309.Enter, TextBox310.Enter, TextBox311.Enter, TextBox312.Enter, TextBox313.Enter, TextBox314.Enter, TextBox315.Enter, TextBox316.Enter, TextBox317.Enter, TextBox318.Enter, TextBox319.Enter, TextBox320.Enter, TextBox242.Enter, TextBox243.Enter, TextBox244.Enter, TextBox245.Enter, TextBox246.Enter, TextBox247.Enter, TextBox248.Enter, TextBox249.Enter, TextBox250.Enter, TextBox251.Enter, TextBox252.Enter, TextBox253.Enter, TextBox254.Enter, TextBox255.Enter, TextBox256.Enter, TextBox257.Enter, TextBox258.Enter, TextBox259.Enter, TextBox260.Enter
        ' In view mode or on a paid invoice the box is made read-only and focus is pushed to
        ' namebox, so the user cannot type into the grid.
        If InvMode = 0 Or IvTopRec0.Stat0 = "P" Then
            sender.ReadOnly = True
            namebox.Focus()
            Exit Sub
        Else
            sender.ReadOnly = False
        End If
        ' These five lines use Row before it is reassigned, so they grey out the boxes of the row
        ' that was active before this one.
        partbox(Row).BackColor = RGB(240, 240, 240)
        costbox(Row).BackColor = RGB(240, 240, 240)
        taxbox(Row).BackColor = RGB(240, 240, 240)
        sellbox(Row).BackColor = RGB(240, 240, 240)
        Qtybox(Row).BackColor = RGB(240, 240, 240)
        Row = CInt(sender.tag)
        sender.BackColor = Color.White
        helpbox.Text = "Enter full sell price + tax.  To enter ex-tax type amount+'X'.  To markup cost, type percentage+'M'or'%'or'P'.   To discount existing amount type discount+'D'.  Type 'R' to Recalc"
        sell = Val(ivlist0(Row).Sell0)
        cost = Val(ivlist0(Row).cost0)
        ' If a row has cost but no sell price, the sell is derived as cost plus tax at the row's
        ' rate. For example, cost 20 with tax0 "10" gives tax 2 and sell "22.00".
        If sell = 0 And cost <> 0 Then
            tax = cost * (Val(ivlist0(Row).tax0) / 100)
            sell = cost + tax
            ivlist0(Row).Sell0 = Format((sell), "0.00##")
            calcBotLine(Row)
        End If
        ' The invoice total is recalculated only when focus moves to a different row, and lastrow
        ' remembers the row that was last totalled.
        If Row <> lastrow Then
            InvReTotal()
            lastrow = Row
        End If
        ' "0.00##" shows at least two and at most four decimals: 12.5 becomes "12.50" and 12.34567
        ' becomes "12.3457".
        sellbox(Row).Text = Format(Val(ivlist0(Row).Sell0), "0.00##")
        ' The markup label is shown on focus only in edit mode (InvMode 1) for costed rows. Its
        ' position follows the same rule as the hover label.
        If InvMode = 1 And marktagCk.Checked And Val(ivlist0(Row).cost0) <> 0 Then
            markupval = TGetMarkupF(Val(ivlist0(Row).cost0), Val(ivlist0(Row).Sell0), Val(ivlist0(Row).tax0), Val(ivlist0(Row).TaxBeforMarkup0))
            If CInt(Val(sender.top)) > 18 Then
                marktag.Top = CInt(Val(sender.top)) - 12
            Else
                marktag.Top = CInt(Val(sender.top)) + 18
            End If
            marktag.Left = CInt(Val(sender.left)) - 40
            marktag.Text = Format(markupval, "0.00##%")
            marktag.Visible = True
        End If
        ' The whole value is selected so that typing replaces the price rather than appending to
        ' it.
        sellbox(Row).SelectAll()
    End Sub

    ''' <summary>
    ''' Shared Leave handler for the sell column. It stores the typed price, recalculates the row,
    ''' and warns when the price falls below cost plus tax.
    ''' </summary>
    Private Sub SellCol_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox241.Leave, TextBox261.Leave, TextBox262.Leave, TextBox263.Leave, TextBox264.Leave, TextBox265.Leave, TextBox266.Leave, TextBox267.Leave, TextBox268.Leave, TextBox269.Leave, TextBox270.Leave, TextBox271.Leave, TextBox272.Leave, TextBox273.Leave, TextBox274.Leave, TextBox275.Leave, TextBox276.Leave, TextBox277.Leave, TextBox278.Leave, TextBox279.Leave, TextBox280.Leave, TextBox281.Leave, TextBox282.Leave, TextBox283.Leave, TextBox284.Leave, TextBox285.Leave, TextBox286.Leave, TextBox287.Leave, TextBox288.Leave, TextBox289.Leave, TextBox290.Leave, TextBox291.Leave, TextBox292.Leave, TextBox293.Leave, TextBox294.Leave, TextBox295.Leave, TextBox296.Leave, TextBox297.Leave, TextBox298.Leave, TextBox299.Leave, TextBox300.Leave, TextBox301.Leave, TextBox302.Leave, TextBox303.Leave, TextBox304.Leave, TextBox305.Leave, TextBox306.Leave, TextBox307.Leave, TextBox308.Leave, TextBox309.Leave, TextBox310.Leave, TextBox311.Leave, TextBox312.Leave, TextBox313.Leave, TextBox314.Leave, TextBox315.Leave, TextBox316.Leave, TextBox317.Leave, TextBox318.Leave, TextBox319.Leave, TextBox320.Leave, TextBox242.Leave, TextBox243.Leave, TextBox244.Leave, TextBox245.Leave, TextBox246.Leave, TextBox247.Leave, TextBox248.Leave, TextBox249.Leave, TextBox250.Leave, TextBox251.Leave, TextBox252.Leave, TextBox253.Leave, TextBox254.Leave, TextBox255.Leave, TextBox256.Leave, TextBox257.Leave, TextBox258.Leave, TextBox259.Leave, TextBox260.Leave
        If InvMode = 0 Or IvTopRec0.Stat0 = "P" Then Exit Sub
        marktag.Visible = False
        Row = CInt(sender.tag)
        ' The typed text is reduced with Val and reformatted to two to four decimals before it is
        ' stored in Sell0.
        ivlist0(Row).Sell0 = Format(Val(sellbox(Row).Text), "0.00##")
        calcBotLine(Row)
        ' A row that has a sell price but no cost gets a cost filled in from the form-level sell
        ' and tax values, formatted with CF and padded to 10 characters.
        If Val(ivlist0(Row).Sell0) <> 0 And Val(ivlist0(Row).cost0) = 0 Then ivlist0(Row).cost0 = Format((sell - tax), CF).PadRight(10)
        ' tax is recomputed from the form-level cost, which SellCol_Enter loads from this row, at
        ' the row's stored rate.
        tax = cost * (Val(ivlist0(Row).tax0) / 100)
        ' A one-cent tolerance avoids a warning from rounding. With cost 10 and rate 10, cost plus
        ' tax is 11, so a sell of 10.50 prompts while 10.995 does not.
        If (sell + 0.01) < (cost + tax) Then
            ' Style 292 is Yes/No buttons with a question icon and No as the default. Only an
            ' explicit Yes raises the sell price to cost plus tax.
            If MsgBox("You are selling for less than cost!" & Chr(13) & "Do you wish fix Amount to " & (cost + tax).ToString, 292, "Sell Price Low") = MsgBoxResult.Yes Then
                sell = cost + tax
                ivlist0(Row).Sell0 = Format(sell, "0.00##").PadRight(10)
                calcBotLine(Row)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared MouseEnter handler for the quantity column; it only updates the help line.
    ''' </summary>
    Private Sub Qutcol_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox321.MouseEnter, TextBox361.MouseEnter, TextBox362.MouseEnter, TextBox363.MouseEnter, TextBox364.MouseEnter, TextBox365.MouseEnter, TextBox366.MouseEnter, TextBox367.MouseEnter, TextBox368.MouseEnter, TextBox369.MouseEnter, TextBox370.MouseEnter, TextBox371.MouseEnter, TextBox372.MouseEnter, TextBox373.MouseEnter, TextBox374.MouseEnter, TextBox375.MouseEnter, TextBox376.MouseEnter, TextBox377.MouseEnter, TextBox378.MouseEnter, TextBox379.MouseEnter, TextBox380.MouseEnter, TextBox341.MouseEnter, TextBox342.MouseEnter, TextBox343.MouseEnter, TextBox344.MouseEnter, TextBox345.MouseEnter, TextBox346.MouseEnter, TextBox347.MouseEnter, TextBox348.MouseEnter, TextBox349.MouseEnter, TextBox350.MouseEnter, TextBox351.MouseEnter, TextBox352.MouseEnter, TextBox353.MouseEnter, TextBox354.MouseEnter, TextBox355.MouseEnter, TextBox356.MouseEnter, TextBox357.MouseEnter, TextBox358.MouseEnter, TextBox359.MouseEnter, TextBox360.MouseEnter, TextBox381.MouseEnter, TextBox382.MouseEnter, TextBox383.MouseEnter, TextBox384.MouseEnter, TextBox385.MouseEnter, TextBox386.MouseEnter, TextBox387.MouseEnter, TextBox388.MouseEnter, TextBox389.MouseEnter, TextBox390.MouseEnter, TextBox391.MouseEnter, TextBox392.MouseEnter, TextBox393.MouseEnter, TextBox394.MouseEnter, TextBox395.MouseEnter, TextBox396.MouseEnter, TextBox397.MouseEnter, TextBox398.MouseEnter, TextBox399.MouseEnter, TextBox400.MouseEnter, TextBox322.MouseEnter, TextBox323.MouseEnter, TextBox324.MouseEnter, TextBox325.MouseEnter, TextBox326.MouseEnter, TextBox327.MouseEnter, TextBox328.MouseEnter, TextBox329.MouseEnter, TextBox330.MouseEnter, TextBox331.MouseEnter, TextBox332.MouseEnter, TextBox333.MouseEnter, TextBox334.MouseEnter, TextBox335.MouseEnter, TextBox336.MouseEnter, TextBox337.MouseEnter, TextBox338.MouseEnter, TextBox339.MouseEnter, TextBox340.MouseEnter
        helpbox.Text = "Type in the quantity of items supplied"
    End Sub

    ''' <summary>
    ''' Shared Enter handler for the quantity column. It follows the same pattern as SellCol_Enter:
    ''' it blocks editing in view mode, greys the previous row, whitens this box and retotals when
    ''' the row changes.
    ''' </summary>
    Private Sub QutCol_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox321.Enter, TextBox361.Enter, TextBox362.Enter, TextBox363.Enter, TextBox364.Enter, TextBox365.Enter, TextBox366.Enter, TextBox367.Enter, TextBox368.Enter, TextBox369.Enter, TextBox370.Enter, TextBox371.Enter, TextBox372.Enter, TextBox373.Enter, TextBox374.Enter, TextBox375.Enter, TextBox376.Enter, TextBox377.Enter, TextBox378.Enter, TextBox379.Enter, TextBox380.Enter, TextBox341.Enter, TextBox342.Enter, TextBox343.Enter, TextBox344.Enter, TextBox345.Enter, TextBox346.Enter, TextBox347.Enter, TextBox348.Enter, TextBox349.Enter, TextBox350.Enter, TextBox351.Enter, TextBox352.Enter, TextBox353.Enter, TextBox354.Enter, TextBox355.Enter, TextBox356.Enter, TextBox357.Enter, TextBox358.Enter, TextBox359.Enter, TextBox360.Enter, TextBox381.Enter, TextBox382.Enter, TextBox383.Enter, TextBox384.Enter, TextBox385.Enter, TextBox386.Enter, TextBox387.Enter, TextBox388.Enter, TextBox389.Enter, TextBox390.Enter, TextBox391.Enter, TextBox392.Enter, TextBox393.Enter, TextBox394.Enter, TextBox395.Enter, TextBox396.Enter, TextBox397.Enter, TextBox398.Enter, TextBox399.Enter, TextBox400.Enter, TextBox322.Enter, TextBox323.Enter, TextBox324.Enter, TextBox325.Enter, TextBox326.Enter, TextBox327.Enter, TextBox328.Enter, TextBox329.Enter, TextBox330.Enter, TextBox331.Enter, TextBox332.Enter, TextBox333.Enter, TextBox334.Enter, TextBox335.Enter, TextBox336.Enter, TextBox337.Enter, TextBox338.Enter, TextBox339.Enter, TextBox340.Enter
        If InvMode = 0 Or IvTopRec0.Stat0 = "P" Then
            sender.ReadOnly = True
            namebox.Focus()
            Exit Sub
        Else
            sender.ReadOnly = False
        End If
        ' Row still refers to the previously active row here, so this greys out the row being
        ' left.
        partbox(Row).BackColor = RGB(240, 240, 240)
        costbox(Row).BackColor = RGB(240, 240, 240)
        taxbox(Row).BackColor = RGB(240, 240, 240)
        sellbox(Row).BackColor = RGB(240, 240, 240)
        Qtybox(Row).BackColor = RGB(240, 240, 240)
        Row = CInt(sender.tag)
        sender.BackColor = Color.White
        Qtybox(Row).SelectAll()
        helpbox.Text = "Type in the quantity of items supplied"
        If Row <> lastrow Then
            InvReTotal()
            lastrow = Row
        End If
    End Sub

    ''' <summary>
    ''' Shared Leave handler for the quantity column. It writes the quantity into the six-character
    ''' Qty0 field and recalculates the row.
    ''' </summary>
    Private Sub QutCol_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox321.Leave, TextBox361.Leave, TextBox362.Leave, TextBox363.Leave, TextBox364.Leave, TextBox365.Leave, TextBox366.Leave, TextBox367.Leave, TextBox368.Leave, TextBox369.Leave, TextBox370.Leave, TextBox371.Leave, TextBox372.Leave, TextBox373.Leave, TextBox374.Leave, TextBox375.Leave, TextBox376.Leave, TextBox377.Leave, TextBox378.Leave, TextBox379.Leave, TextBox380.Leave, TextBox341.Leave, TextBox342.Leave, TextBox343.Leave, TextBox344.Leave, TextBox345.Leave, TextBox346.Leave, TextBox347.Leave, TextBox348.Leave, TextBox349.Leave, TextBox350.Leave, TextBox351.Leave, TextBox352.Leave, TextBox353.Leave, TextBox354.Leave, TextBox355.Leave, TextBox356.Leave, TextBox357.Leave, TextBox358.Leave, TextBox359.Leave, TextBox360.Leave, TextBox381.Leave, TextBox382.Leave, TextBox383.Leave, TextBox384.Leave, TextBox385.Leave, TextBox386.Leave, TextBox387.Leave, TextBox388.Leave, TextBox389.Leave, TextBox390.Leave, TextBox391.Leave, TextBox392.Leave, TextBox393.Leave, TextBox394.Leave, TextBox395.Leave, TextBox396.Leave, TextBox397.Leave, TextBox398.Leave, TextBox399.Leave, TextBox400.Leave, TextBox322.Leave, TextBox323.Leave, TextBox324.Leave, TextBox325.Leave, TextBox326.Leave, TextBox327.Leave, TextBox328.Leave, TextBox329.Leave, TextBox330.Leave, TextBox331.Leave, TextBox332.Leave, TextBox333.Leave, TextBox334.Leave, TextBox335.Leave, TextBox336.Leave, TextBox337.Leave, TextBox338.Leave, TextBox339.Leave, TextBox340.Leave
        If InvMode = 0 Or IvTopRec0.Stat0 = "P" Then Exit Sub
        Row = CInt(sender.tag)
        ' Summary rows ("- SUB-TOTAL -" or "- TOTAL -") cannot hold a quantity. Their box is set
        ' to a space, which trims to empty and is stored as six spaces.
        If UCase(Mid(ivlist0(Row).partnum0, 1, 13)) = "- SUB-TOTAL -" Or UCase(Mid(ivlist0(Row).partnum0, 1, 9)) = "- TOTAL -" Then
            Qtybox(Row).Text = " "
        End If
        ivlist0(Row).Qty0 = Trim(Qtybox(Row).Text).PadRight(6)
        calcBotLine(Row)
    End Sub
#End Region
#Region "Columns Checkers"
    ''' <summary>
    ''' Runs on Click, not CheckedChanged, so it sees the state after the user toggled it. Setting
    ''' Checked in code, as wrapBut_Click does, does not raise Click, which is why that method sets
    ''' the flag itself.
    ''' </summary>
    Private Sub WordRapCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WordRapCk.Click
        If WordRapCk.Checked = True Then
            CompSetup0.wordRAP0 = "1"
        Else : CompSetup0.wordRAP0 = "0"
        End If
        ' The word-wrap flag is saved straight away to this computer's own setup file, named from
        ' the computer variable.
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    ''' <summary>
    ''' Shows the check box's Tag text as help, both on hover and on keyboard focus.
    ''' </summary>
    Private Sub WordRapCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles WordRapCk.MouseEnter, WordRapCk.Enter
        helpbox.Text = sender.tag
    End Sub
#End Region
#End Region
#Region "sale details box"

    ''' <summary>
    ''' A staff number outside 1 to 50, or non-numeric, is reset to "01" before it is used to index
    ''' User0. For example, "75" becomes "01".
    ''' </summary>
    Private Sub StaffBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles StaffBox.Leave
        If Val(StaffBox.Text) > 50 Or Val(StaffBox.Text) < 1 Then StaffBox.Text = "01"
        salespL.Text = "Staff = " & Trim(User0(CInt(Val(StaffBox.Text))).username0)
    End Sub

#End Region
#Region "address"

    ''' <summary>
    ''' Switches the address fields between the invoice's main address (index 0) and the
    ''' Dadd0/Dcity0/Dpost0 fields (any other index).
    ''' </summary>
    Private Sub AddressCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressCombo.SelectedIndexChanged
        ' When checkstop is 1, one selection change is ignored and the flag is cleared, so later
        ' changes are handled again.
        If checkstop = 1 Then checkstop = 0 : Exit Sub
        If AddressCombo.SelectedIndex = 0 Then
            addBox.Text = Trim(IvTopRec0.add0)
            CityBox.Text = Trim(IvTopRec0.city0)
            PostBox.Text = Trim(IvTopRec0.post0)
        Else
            addBox.Text = Trim(IvTopRec0.Dadd0)
            CityBox.Text = Trim(IvTopRec0.Dcity0)
            PostBox.Text = Trim(IvTopRec0.Dpost0)
        End If
    End Sub


    ''' <summary>
    ''' Shared KeyDown handler for the header text boxes. A key press in view mode switches to edit
    ''' mode, and Enter, Down, Up and PageDown move between fields or into the grid.
    ''' </summary>
    Private Sub namebox_KeyDown(sender As Object, e As KeyEventArgs) Handles namebox.KeyDown, firstBox.KeyDown, contactBox.KeyDown, PhBox.KeyDown, CityBox.KeyDown, addBox.KeyDown, PostBox.KeyDown, MobBox.KeyDown, FaxBox.KeyDown, OrdBox.KeyDown, CodeBox.KeyDown, SpareBox.KeyDown, CrDateBox.KeyDown, ABNBox.KeyDown, jobBox.KeyDown, RateBox.KeyDown, TermBox.KeyDown, AgeBox.KeyDown, YearBox.KeyDown, MonBox.KeyDown, DayBox.KeyDown, StaffBox.KeyDown, Timebox.KeyDown, serviceBox.KeyDown, ehrsBox.KeyDown
        ' Any key without Alt in view mode calls editBut_Click first and then gives focus back to
        ' the box that was typed in.
        If InvMode = 0 And e.Alt = False Then editBut_Click(sender, e) : sender.focus()
        ' KeyData includes modifiers, so only a plain Enter or Down moves forward; Shift+Enter
        ' does not match. The key is suppressed so the box does not also act on it.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True : Exit Sub
        ElseIf e.KeyData = Keys.Next Then
            e.SuppressKeyPress = True : partCol_MouseClick(Me.TextBox1, Nothing)
        ElseIf e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
#End Region
#Region "invoice terms"

    ''' <summary>
    ''' Any value other than "M" or "m" becomes "D", so the field always ends up holding one of
    ''' those letters.
    ''' </summary>
    Private Sub AgeBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AgeBox.Leave
        If UCase(AgeBox.Text) <> "M" Then AgeBox.Text = "D"
    End Sub

    ''' <summary>
    ''' The term is forced to two digits: "5" becomes "05" and non-numeric text becomes "00".
    ''' </summary>
    Private Sub TermBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TermBox.Leave
        TermBox.Text = Format(Val(TermBox.Text), "00")
    End Sub

    Private Sub RateBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RateBox.Leave
    End Sub

    ''' <summary>
    ''' Guards the date field when the form is editable. For status P, N, H or L with the accrual
    ''' setting at 1, it asks for confirmation and sends focus to namebox unless the answer is Yes.
    ''' </summary>
    Private Sub CrDateBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CrDateBox.Enter
        If namebox.ReadOnly = False Then
            If InStr("PNHL", IvTopRec0.Stat0) > 0 And Val(AllSetup0.gstaccrual0) = 1 Then
                If MsgBox("The Invoice date Should not be changed If using Accrual GST! " & Chr(13) & _
                " This may change your GST Tax Form amounts!" & Chr(13) & _
                "If need be it can only be changed to the Invoice date" & Chr(13) & _
                "Press Yes To change", 292, "DANGER DATE CHANGE") <> MsgBoxResult.Yes Then namebox.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The day is padded to two digits ("7" becomes "07"), and a zero or non-numeric day is
    ''' replaced by dateday0. Only zero is checked, with no upper bound.
    ''' </summary>
    Private Sub DayBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DayBox.Leave
        DayBox.Text = Format(Val(DayBox.Text), "00")
        If Val(DayBox.Text) = 0 Then DayBox.Text = dateday0
    End Sub

    ''' <summary>
    ''' loaddate is called before the month is checked. The month is padded to two digits, and
    ''' anything outside 1 to 12 is replaced by datemonth0.
    ''' </summary>
    Private Sub MonBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonBox.Leave
        loaddate()
        MonBox.Text = Format(Val(MonBox.Text), "00")
        If Val(MonBox.Text) < 1 Or Val(MonBox.Text) > 12 Then MonBox.Text = datemonth0
    End Sub

    ''' <summary>
    ''' The year is padded to four digits, and any year before 2005 is replaced by dateyear0. A
    ''' two-digit "24" becomes "0024" and is therefore rejected.
    ''' </summary>
    Private Sub YearBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles YearBox.Leave
        loaddate()
        YearBox.Text = Format(Val(YearBox.Text), "0000")
        If Val(YearBox.Text) < 2005 Then YearBox.Text = dateyear0
    End Sub

#End Region
#Region "edit"

    ''' <summary>
    ''' A click on the lower invoice panel beeps. On a paid invoice it explains that the lines are
    ''' locked (style 16 is an OK box with a critical icon); in view mode it switches to edit mode.
    ''' </summary>
    Private Sub invBotPanel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles invBotPanel.MouseClick
        Beep()
        If IvTopRec0.Stat0 = "P" Then
            MsgBox("Parts on Paid Invoices can not be changed." & Chr(13) & "To Edit, change Invoice Status to Not Paid", 16, "Edit Invoice Bottom")
        ElseIf InvMode = 0 Then
            editBut_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Clicking empty form space in view mode switches to edit mode.
    ''' </summary>
    Private Sub InvTopForm_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Beep()
        If InvMode = 0 Then editBut_Click(sender, e)
    End Sub

    Private Sub viewTotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viewTotBut.Click
        ' Shrinks the view button panel to show the totals area; ReturnBut_Click puts both button
        ' panels back to their full height.
        ViewButPanel.Height = 70
    End Sub

    Private Sub ReturnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReturnBut.Click
        EditButPanel.Height = 306
        ViewButPanel.Height = 306
    End Sub

    ''' <summary>
    ''' Saving is done by switching back to view mode through viewBut_Click. newinvtag is cleared
    ''' only after that has run.
    ''' </summary>
    Private Sub SaveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBut.Click
        viewBut_Click(sender, e)
        newinvtag = 0
    End Sub

    ''' <summary>
    ''' Does the same as SaveBut, switching to view and clearing newinvtag, and then exits the form.
    ''' The view switch comes first so the invoice is left in view mode before the form closes.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        viewBut_Click(sender, e)
        newinvtag = 0
        FormExitBut_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Copies each search and display option check box into its CompSetup0 flag as "1" or "0". It
    ''' then saves the setup once and returns focus to the scan box.
    ''' </summary>
    Private Sub SavefindsetBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavefindsetBut.Click
        If partnumCk.Checked = True Then
            CompSetup0.findpartnum0 = "1"
        Else : CompSetup0.findpartnum0 = "0"
        End If
        If descripCk.Checked = True Then
            CompSetup0.findpartdes0 = "1"
        Else : CompSetup0.findpartdes0 = "0"
        End If
        If catalogCk.Checked = True Then
            CompSetup0.findpartcatalog0 = "1"
        Else : CompSetup0.findpartcatalog0 = "0"
        End If
        If groupCk.Checked = True Then
            CompSetup0.findpartgroup0 = "1"
        Else : CompSetup0.findpartgroup0 = "0"
        End If
        If noteCk.Checked = True Then
            CompSetup0.findpartnote0 = "1"
        Else : CompSetup0.findpartnote0 = "0"
        End If
        If picShowCk.Checked = True Then
            CompSetup0.AutoPicShow0 = "1"
        Else : CompSetup0.AutoPicShow0 = "0"
        End If
        If scanbackCk.Checked = True Then
            CompSetup0.ReselectScan0 = "1"
        Else : CompSetup0.ReselectScan0 = "0"
        End If
        If listfullCk.Checked = True Then
            CompSetup0.IstockListFull0 = "1"
        Else : CompSetup0.IstockListFull0 = "0"
        End If
        If hotkeyCk.Checked = True Then
            CompSetup0.Ihotkeyshow0 = "1"
        Else : CompSetup0.Ihotkeyshow0 = "0"
        End If
        If collateCk.Checked = True Then
            CompSetup0.DontCollate0 = "1"
        Else : CompSetup0.DontCollate0 = "0"
        End If
        If askQutCk.Checked = True Then
            CompSetup0.IAskQut0 = "1"
        Else : CompSetup0.IAskQut0 = "0"
        End If
        If AskPriceCk.Checked = True Then
            CompSetup0.IAskPrice0 = "1"
        Else : CompSetup0.IAskPrice0 = "0"
        End If
        If AskDisCk.Checked = True Then
            CompSetup0.IAskDis0 = "1"
        Else : CompSetup0.IAskDis0 = "0"
        End If
        If taxck.Checked = True Then
            CompSetup0.LStkXtax0 = "1"
        Else : CompSetup0.LStkXtax0 = "0"
        End If
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        ScanBox.Select()
    End Sub

    ''' <summary>
    ''' Toggles word wrap from a button. The check box and the flag are set together, because
    ''' changing Checked in code does not run the check box's Click handler.
    ''' </summary>
    Private Sub wrapBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wrapBut.Click
        If WordRapCk.Checked = True Then
            WordRapCk.Checked = False
            CompSetup0.wordRAP0 = "0"
        Else
            WordRapCk.Checked = True
            CompSetup0.wordRAP0 = "1"
        End If
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    ''' <summary>
    ''' Steps to the previous invoice. An open note panel is closed first, and at invoice 1 it beeps
    ''' and stays put.
    ''' </summary>
    Private Sub InvDnBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InvDnBut.Click
        If Notepanel.Visible = True Then noteexitBut_Click(Nothing, Nothing)
        invreturn = 3
        If InvNumber > 1 Then
            InvNumber -= 1
            notaxCk.Checked = True
        Else : Beep()
        End If
        ' The invoice is reloaded and the boxes refilled even when the number did not change, so
        ' any unsaved screen edits are replaced by the stored invoice.
        loadInvoice(Pre, InvNumber)
        fillInvoiceBoxs()
    End Sub

    ''' <summary>
    ''' Steps to the next invoice. InvEndi is passed to loadone on the invoice header file before it
    ''' is used as the upper limit, and at the last invoice it beeps and stays put.
    ''' </summary>
    Private Sub InvUpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InvUpBut.Click
        If Notepanel.Visible = True Then noteexitBut_Click(Nothing, Nothing)
        invreturn = 3
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        If InvNumber < InvEndi Then
            InvNumber += 1
            notaxCk.Checked = True
        Else : Beep()
        End If
        loadInvoice(Pre, InvNumber)
        fillInvoiceBoxs()
    End Sub

    Private Sub loadStockbookBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadStockbookBut.Click
        ' FILENAME is set to a single space before loadprogram launches the stock program, then
        ' the form switches mode through editBut_Click.
        FILENAME = " "
        loadprogram("Stock.exe")
        editBut_Click(sender, e)
    End Sub

    Private Sub ExitStockBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitStockBut.Click
        editBut_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Starts a new invoice by closing any open note panel and setting subfind to 0 and
    ''' custlisttype to 1. It then shows custForm and hides this form.
    ''' </summary>
    Private Sub NewBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBut.Click
        If Notepanel.Visible = True Then noteexitBut_Click(Nothing, Nothing)
        subfind = 0
        custlisttype = 1
        custForm.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' FILENAME is reset to a single space before loadparts runs, as in loadStockbookBut_Click.
    ''' </summary>
    Private Sub reloadBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reloadBut.Click
        FILENAME = " "
        loadparts()
    End Sub


#End Region

End Class
