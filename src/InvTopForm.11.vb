' Handles keyboard, focus and mouse events for the 80-row invoice line grid. Each row has part,
' cost, tax, sell and quantity text boxes, reached through the partbox, costbox, taxbox, sellbox
' and Qtybox arrays and backed by the ivlist0 records. Every key, Enter and Leave handler first
' returns when InvMode is 0 or the invoice status is "P", and the Enter handlers then also make
' the box read-only and send focus to namebox. Entering a box resets the previous row's colours,
' sets the shared Row from the box's Tag, and reruns InvReTotal when the row differs from lastrow.
' Leaving a part or cost box writes its text back into ivlist0 as fixed-width fields and calls
' calcBotLine, while key handlers move between rows, page in blocks of 20, wrap overflowing part
' text and recompute cost or sell from tax and percentages.
Option Strict Off
Option Explicit On

Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region

	
	''' <summary>
	''' MaxLength of the part box being typed in, captured on every key release so the wrap test can
	''' compare the caret against it.
	''' </summary>
	Dim lentext As Integer
	''' <summary>
	''' Row of the cost box under the mouse on a posted invoice; MouseEnter sets it and MouseLeave
	''' reads it back, because Row itself is not changed by hovering.
	''' </summary>
	Dim temprow As Integer
	
	
	''' <summary>
	''' Runs after each key release in a part box. It keeps one character of room free in a full box
	''' and, when word wrap is switched on, moves the last word of a full line onto the next row. It
	''' relies on the focus change firing PartCol_Leave and PartCol_Enter to save the shortened line
	''' and to advance Row.
	''' </summary>
	Private Sub partCol_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp, TextBox40.KeyUp, TextBox21.KeyUp, TextBox22.KeyUp, TextBox23.KeyUp, TextBox24.KeyUp, TextBox25.KeyUp, TextBox26.KeyUp, TextBox27.KeyUp, TextBox28.KeyUp, TextBox29.KeyUp, TextBox30.KeyUp, TextBox31.KeyUp, TextBox32.KeyUp, TextBox33.KeyUp, TextBox34.KeyUp, TextBox35.KeyUp, TextBox36.KeyUp, TextBox37.KeyUp, TextBox38.KeyUp, TextBox39.KeyUp, TextBox41.KeyUp, TextBox42.KeyUp, TextBox43.KeyUp, TextBox44.KeyUp, TextBox45.KeyUp, TextBox46.KeyUp, TextBox47.KeyUp, TextBox48.KeyUp, TextBox49.KeyUp, TextBox50.KeyUp, TextBox51.KeyUp, TextBox52.KeyUp, TextBox53.KeyUp, TextBox54.KeyUp, TextBox55.KeyUp, TextBox56.KeyUp, TextBox57.KeyUp, TextBox58.KeyUp, TextBox59.KeyUp, TextBox60.KeyUp, TextBox61.KeyUp, TextBox62.KeyUp, TextBox63.KeyUp, TextBox64.KeyUp, TextBox65.KeyUp, TextBox66.KeyUp, TextBox67.KeyUp, TextBox68.KeyUp, TextBox69.KeyUp, TextBox70.KeyUp, TextBox71.KeyUp, TextBox72.KeyUp, TextBox73.KeyUp, TextBox74.KeyUp, TextBox75.KeyUp, TextBox76.KeyUp, TextBox77.KeyUp, TextBox78.KeyUp, TextBox79.KeyUp, TextBox80.KeyUp, TextBox20.KeyUp, TextBox19.KeyUp, TextBox18.KeyUp, TextBox17.KeyUp, TextBox16.KeyUp, TextBox15.KeyUp, TextBox14.KeyUp, TextBox13.KeyUp, TextBox12.KeyUp, TextBox11.KeyUp, TextBox10.KeyUp, TextBox9.KeyUp, TextBox8.KeyUp, TextBox7.KeyUp, TextBox6.KeyUp, TextBox5.KeyUp, TextBox4.KeyUp, TextBox3.KeyUp, TextBox2.KeyUp
        ' Viewing or posted invoices are not editable, so neither trimming nor wrapping applies.
        If (InvMode = 0) Or (IvTopRec0.Stat0 = "P") Then Exit Sub
		J = partbox(Row).SelectionStart
		lentext = partbox(Row).MaxLength
		I = Len(RTrim(partbox(Row).Text))
		' A box filled to MaxLength whose last character is a padding space drops that space, so
		' typing in the middle of the text is not blocked by the length limit; the caret is put
		' back where it was because replacing Text moves it.
		If partbox(Row).TextLength >= lentext And Strings.Right(partbox(Row).Text, 1) = " " And J < lentext Then
			partbox(Row).Text = Mid(partbox(Row).Text, 1, lentext - 1)
			partbox(Row).SelectionStart = J
		End If
		
		' An empty or all-space line has nothing to wrap.
		If I = 0 Then Exit Sub
		
		'wordwrap requested then
		N = partbox(Row).Text.LastIndexOf(" ")
		' LastIndexOf is zero-based: -1 means no space at all and 0 means only a leading space, so
		' in both cases there is no earlier word boundary to split at.
		If N < 1 Then Exit Sub
		
		' Wraps only when the caret is at or past the length limit, is at the end of the real
		' text, the setup flag wordRAP0 is "1", and a row below exists; for example, with
		' MaxLength 60 and the caret at 60 after typing the last character.
		If J >= lentext And CompSetup0.wordRAP0 = "1" And J >= I And Row < 80 Then
			
			' If the next row already holds a part number, a sell or a cost, the rows below are
			' pushed down to make a free line; an empty next row is simply reused.
			If Trim(ivlist0(Row + 1).partnum0) <> "" Or (Val(ivlist0(Row + 1).Sell0) <> 0) Or (Val(ivlist0(Row + 1).cost0) <> 0) Then
				' Row 80 is the last slot, so anything in it falls off the end when the rows
				' shift; the user may cancel, which leaves the line unwrapped.
				If Trim(ivlist0(80).partnum0) <> "" Or (Val(ivlist0(80).Sell0) <> 0) Or (Val(ivlist0(80).cost0) <> 0) Then
					If MsgBox("Data on line 80 will be lost, Continue? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "INSERT LINE") = MsgBoxResult.No Then
                        Exit Sub
                    End If
				End If
				' Walks upward from slot 80 so each entry is copied before it is overwritten; with
				' Row = 78 it copies 79 into 80, then 78 into 79. IvListOrig0 is shifted in step
				' so both arrays stay aligned by row.
				For I = 1 To (80 - Row)
					ivlist0(80 - I + 1) = ivlist0(80 - I)
					IvListOrig0(80 - I + 1) = IvListOrig0(80 - I)
				Next 
			End If
			
			' N is a zero-based index and Mid is one-based, so N + 2 is the first character after
			' the space; for "ab cd", N = 2, giving Mid(text, 4, 2) = "cd".
			Rub = Mid(partbox(Row).Text, N + 2, partbox(Row).TextLength - (N + 1))
			
			' Keeps only the characters before the last space ("ab" in the same example);
			' PartCol_Leave stores this shortened text for the current row when focus moves.
			partbox(Row).Text = Mid(partbox(Row).Text, 1, N)
			' Focusing the next box runs PartCol_Enter, which sets Row from that box's Tag, so
			' from here on partbox(Row) refers to the next row.
			If Row < 80 Then partbox(Row + 1).Focus()
			
			' The next row's box is cleared and given only the carried word; AppendText leaves the
			' caret after it so typing continues on the new line.
			partbox(Row).Text = ""
			partbox(Row).AppendText(Rub)
			
		End If
	End Sub

    ''' <summary>
    ''' Keyboard handling for the cost column: row navigation plus the C/X key that strips tax from
    ''' the typed cost.
    ''' </summary>
    Private Sub costCol_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox81.KeyDown, TextBox120.KeyDown, TextBox101.KeyDown, TextBox102.KeyDown, TextBox103.KeyDown, TextBox104.KeyDown, TextBox105.KeyDown, TextBox106.KeyDown, TextBox107.KeyDown, TextBox108.KeyDown, TextBox109.KeyDown, TextBox110.KeyDown, TextBox111.KeyDown, TextBox112.KeyDown, TextBox113.KeyDown, TextBox114.KeyDown, TextBox115.KeyDown, TextBox116.KeyDown, TextBox117.KeyDown, TextBox118.KeyDown, TextBox141.KeyDown, TextBox142.KeyDown, TextBox143.KeyDown, TextBox144.KeyDown, TextBox145.KeyDown, TextBox146.KeyDown, TextBox147.KeyDown, TextBox148.KeyDown, TextBox149.KeyDown, TextBox150.KeyDown, TextBox151.KeyDown, TextBox152.KeyDown, TextBox153.KeyDown, TextBox154.KeyDown, TextBox155.KeyDown, TextBox156.KeyDown, TextBox157.KeyDown, TextBox158.KeyDown, TextBox159.KeyDown, TextBox160.KeyDown, TextBox92.KeyDown, TextBox93.KeyDown, TextBox94.KeyDown, TextBox95.KeyDown, TextBox96.KeyDown, TextBox97.KeyDown, TextBox98.KeyDown, TextBox99.KeyDown, TextBox100.KeyDown, TextBox86.KeyDown, TextBox87.KeyDown, TextBox88.KeyDown, TextBox89.KeyDown, TextBox90.KeyDown, TextBox91.KeyDown, TextBox84.KeyDown, TextBox85.KeyDown, TextBox83.KeyDown, TextBox82.KeyDown
		
        ' Same view/posted guard as the other column handlers; keys then behave as in a plain text
        ' box.
        If (InvMode = 0) Or (IvTopRec0.Stat0 = "P") Then Exit Sub
		' Enter moves to the next control in tab order, and SuppressKeyPress stops the box from
		' receiving the Enter key itself.
		If e.KeyData = Keys.Enter Then
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
		End If
		' Up and Down always land in the part column of the adjacent row, whatever column the key
		' was pressed in; nothing moves at row 1 or 80, but the key is still swallowed.
		If e.KeyData = Keys.Down Then
			If Row < 80 Then partbox(Row + 1).Focus()
            e.SuppressKeyPress = True
		End If
		If e.KeyData = Keys.Up Then
			If Row > 1 Then partbox(Row - 1).Focus()
            e.SuppressKeyPress = True
		End If
		
		' PageDown jumps to the next multiple of 20: row 35 goes to 40 and row 40 to 60. Row is
		' set before the focus call, and each jump exits early, so SuppressKeyPress is reached
		' only at row 80.
		If e.KeyData = Keys.PageDown Then
			If Row < 20 Then Row = 20 : partbox(Row).Focus() : Exit Sub
			If Row < 40 Then Row = 40 : partbox(Row).Focus() : Exit Sub
			If Row < 60 Then Row = 60 : partbox(Row).Focus() : Exit Sub
			If Row < 80 Then Row = 80 : partbox(Row).Focus() : Exit Sub
            e.SuppressKeyPress = True
		End If
		' PageUp jumps to the start of the previous 20-row block: row 35 goes to 21, row 21 to 1
		' and row 62 to 61; only at row 1 does the code fall through to suppress the key.
		If e.KeyData = Keys.PageUp Then
			If Row > 61 Then Row = 61 : partbox(Row).Focus() : Exit Sub
			If Row > 41 Then Row = 41 : partbox(Row).Focus() : Exit Sub
			If Row > 21 Then Row = 21 : partbox(Row).Focus() : Exit Sub
			If Row > 1 Then Row = 1 : partbox(Row).Focus() : Exit Sub
            e.SuppressKeyPress = True
		End If
		' KeyData equal to plain C or X means no modifier is held, so Shift+C or Ctrl+X do not
		' trigger the tax removal.
		If e.KeyData = Keys.C Or e.KeyData = Keys.X Then
			' A row with no tax rate is given the setup default permanently in ivlist0, not just
			' for this calculation.
			If Val(ivlist0(Row).tax0) = 0 Then
				ivlist0(Row).tax0 = Trim(AllSetup0.taxdefault0)
			End If
            cost = Val(costbox(Row).Text)
			TaxPer = Val(ivlist0(Row).tax0)
			nogst = Val(ivlist0(Row).TaxBeforMarkup0)
			' GetTaxF's result is subtracted from the typed amount, using the row's rate and its
			' TaxBeforMarkup0 flag, to give the ex-tax cost written back with the CF format; cost
			' stays in shared state and is later read by SellCol_KeyDown's R key and
			' CostCol_Leave.
			cost = cost - GetTaxF(cost, cost, TaxPer, nogst)
            costbox(Row).Text = Format(cost, CF)
            SelectNextControl(sender, True, True, True, True)
            ' Suppressing the key keeps the letter C or X out of the box after the amount has been
            ' rewritten.
            e.SuppressKeyPress = True
        End If

	End Sub

    ''' <summary>
    ''' Tax column keys: only Enter, arrow and paging navigation, identical to the cost column's
    ''' behaviour.
    ''' </summary>
    Private Sub TaxCol_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox161.KeyDown, TextBox181.KeyDown, TextBox182.KeyDown, TextBox183.KeyDown, TextBox184.KeyDown, TextBox185.KeyDown, TextBox186.KeyDown, TextBox187.KeyDown, TextBox188.KeyDown, TextBox189.KeyDown, TextBox190.KeyDown, TextBox191.KeyDown, TextBox192.KeyDown, TextBox193.KeyDown, TextBox194.KeyDown, TextBox195.KeyDown, TextBox196.KeyDown, TextBox197.KeyDown, TextBox198.KeyDown, TextBox199.KeyDown, TextBox200.KeyDown, TextBox201.KeyDown, TextBox202.KeyDown, TextBox203.KeyDown, TextBox204.KeyDown, TextBox205.KeyDown, TextBox206.KeyDown, TextBox207.KeyDown, TextBox208.KeyDown, TextBox209.KeyDown, TextBox210.KeyDown, TextBox211.KeyDown, TextBox212.KeyDown, TextBox213.KeyDown, TextBox214.KeyDown, TextBox215.KeyDown, TextBox216.KeyDown, TextBox217.KeyDown, TextBox218.KeyDown, TextBox219.KeyDown, TextBox220.KeyDown, TextBox224.KeyDown, TextBox225.KeyDown, TextBox226.KeyDown, TextBox227.KeyDown, TextBox228.KeyDown, TextBox229.KeyDown, TextBox230.KeyDown, TextBox231.KeyDown, TextBox232.KeyDown, TextBox233.KeyDown, TextBox234.KeyDown, TextBox235.KeyDown, TextBox236.KeyDown, TextBox237.KeyDown, TextBox238.KeyDown, TextBox239.KeyDown, TextBox240.KeyDown, TextBox221.KeyDown, TextBox222.KeyDown, TextBox223.KeyDown, TextBox162.KeyDown, TextBox163.KeyDown, TextBox164.KeyDown, TextBox165.KeyDown, TextBox166.KeyDown, TextBox167.KeyDown, TextBox168.KeyDown, TextBox169.KeyDown, TextBox170.KeyDown, TextBox171.KeyDown, TextBox172.KeyDown, TextBox173.KeyDown, TextBox174.KeyDown, TextBox175.KeyDown, TextBox176.KeyDown, TextBox177.KeyDown, TextBox178.KeyDown, TextBox179.KeyDown, TextBox180.KeyDown

        ' View/posted guard; without it the navigation would still move focus on a read-only
        ' invoice.
        If (InvMode = 0) Or (IvTopRec0.Stat0 = "P") Then Exit Sub
		If e.KeyData = Keys.Enter Then
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
		End If
		If e.KeyData = Keys.Down Then
			If Row < 80 Then partbox(Row + 1).Focus()
            e.SuppressKeyPress = True
		End If
		If e.KeyData = Keys.Up Then
			If Row > 1 Then partbox(Row - 1).Focus()
            e.SuppressKeyPress = True
		End If
		
		' Same page targets as the cost column (20, 40, 60, 80 down; 61, 41, 21, 1 up), with Row
		' updated before focusing.
		If e.KeyData = Keys.PageDown Then
			If Row < 20 Then Row = 20 : partbox(Row).Focus() : Exit Sub
			If Row < 40 Then Row = 40 : partbox(Row).Focus() : Exit Sub
			If Row < 60 Then Row = 60 : partbox(Row).Focus() : Exit Sub
			If Row < 80 Then Row = 80 : partbox(Row).Focus() : Exit Sub
            e.SuppressKeyPress = True
		End If
		If e.KeyData = Keys.PageUp Then
			If Row > 61 Then Row = 61 : partbox(Row).Focus() : Exit Sub
			If Row > 41 Then Row = 41 : partbox(Row).Focus() : Exit Sub
			If Row > 21 Then Row = 21 : partbox(Row).Focus() : Exit Sub
			If Row > 1 Then Row = 1 : partbox(Row).Focus() : Exit Sub
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Sell column keys: navigation plus letter commands that rebuild the sell price from cost, tax
    ''' and a typed percentage.
    ''' </summary>
    Private Sub SellCol_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox241.KeyDown, TextBox261.KeyDown, TextBox262.KeyDown, TextBox263.KeyDown, TextBox264.KeyDown, TextBox265.KeyDown, TextBox266.KeyDown, TextBox267.KeyDown, TextBox268.KeyDown, TextBox269.KeyDown, TextBox270.KeyDown, TextBox271.KeyDown, TextBox272.KeyDown, TextBox273.KeyDown, TextBox274.KeyDown, TextBox275.KeyDown, TextBox276.KeyDown, TextBox277.KeyDown, TextBox278.KeyDown, TextBox279.KeyDown, TextBox280.KeyDown, TextBox281.KeyDown, TextBox282.KeyDown, TextBox283.KeyDown, TextBox284.KeyDown, TextBox285.KeyDown, TextBox286.KeyDown, TextBox287.KeyDown, TextBox288.KeyDown, TextBox289.KeyDown, TextBox290.KeyDown, TextBox291.KeyDown, TextBox292.KeyDown, TextBox293.KeyDown, TextBox294.KeyDown, TextBox295.KeyDown, TextBox296.KeyDown, TextBox297.KeyDown, TextBox298.KeyDown, TextBox299.KeyDown, TextBox300.KeyDown, TextBox301.KeyDown, TextBox302.KeyDown, TextBox303.KeyDown, TextBox304.KeyDown, TextBox305.KeyDown, TextBox306.KeyDown, TextBox307.KeyDown, TextBox308.KeyDown, TextBox309.KeyDown, TextBox310.KeyDown, TextBox311.KeyDown, TextBox312.KeyDown, TextBox313.KeyDown, TextBox314.KeyDown, TextBox315.KeyDown, TextBox316.KeyDown, TextBox317.KeyDown, TextBox318.KeyDown, TextBox319.KeyDown, TextBox320.KeyDown, TextBox242.KeyDown, TextBox243.KeyDown, TextBox244.KeyDown, TextBox245.KeyDown, TextBox246.KeyDown, TextBox247.KeyDown, TextBox248.KeyDown, TextBox249.KeyDown, TextBox250.KeyDown, TextBox251.KeyDown, TextBox252.KeyDown, TextBox253.KeyDown, TextBox254.KeyDown, TextBox255.KeyDown, TextBox256.KeyDown, TextBox257.KeyDown, TextBox258.KeyDown, TextBox259.KeyDown, TextBox260.KeyDown
		
        ' View/posted guard, so the letter commands cannot rewrite prices on a posted invoice.
        If (InvMode = 0) Or (IvTopRec0.Stat0 = "P") Then Exit Sub
		If e.KeyData = Keys.Enter Then
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
		End If
		If e.KeyData = Keys.Down Then
			If Row < 80 Then partbox(Row + 1).Focus()
            e.SuppressKeyPress = True
		End If
		If e.KeyData = Keys.Up Then
			If Row > 1 Then partbox(Row - 1).Focus()
            e.SuppressKeyPress = True
		End If
		
		If e.KeyData = Keys.PageDown Then
			If Row < 20 Then Row = 20 : partbox(Row).Focus() : Exit Sub
			If Row < 40 Then Row = 40 : partbox(Row).Focus() : Exit Sub
			If Row < 60 Then Row = 60 : partbox(Row).Focus() : Exit Sub
			If Row < 80 Then Row = 80 : partbox(Row).Focus() : Exit Sub
            e.SuppressKeyPress = True
		End If
		If e.KeyData = Keys.PageUp Then
			If Row > 61 Then Row = 61 : partbox(Row).Focus() : Exit Sub
			If Row > 41 Then Row = 41 : partbox(Row).Focus() : Exit Sub
			If Row > 21 Then Row = 21 : partbox(Row).Focus() : Exit Sub
			If Row > 1 Then Row = 1 : partbox(Row).Focus() : Exit Sub
            e.SuppressKeyPress = True
		End If
		' P, M or Shift+5 (the % key) treat the typed number as a markup percent on the row's
		' stored cost, then add the row's tax rate: cost 100, typed 25, tax 10 gives 125, then
		' 137.50.
		If e.KeyData = Keys.P Or e.KeyData = Keys.M Or e.KeyData = (Keys.Shift Or Keys.D5) Then
            ' Suppressed first so the letter or % sign never reaches the box before its text is
            ' replaced.
            e.SuppressKeyPress = True
			'markup sells
            sell = Val(ivlist0(Row).cost0)
			sell = sell + (sell * (Val(sellbox(Row).Text) / 100))
			sell = sell + (sell * (Val(ivlist0(Row).tax0) / 100))
            sellbox(Row).Text = Format(sell, "0.00")
            SelectNextControl(sender, True, True, True, True)
		End If
		' C or X treat the typed value as an ex-tax sell price and add the row's tax rate: 100
		' with tax 10 becomes 110.00.
		If e.KeyData = Keys.C Or e.KeyData = Keys.X Then
            e.SuppressKeyPress = True
			'addtax to sell
			sell = Val(sellbox(Row).Text)
			sell = sell + (sell * (Val(ivlist0(Row).tax0) / 100))
            sellbox(Row).Text = Format(sell, "0.00")
            SelectNextControl(sender, True, True, True, True)
		End If
		' R rebuilds sell from the shared cost value plus tax and stores it in ivlist0 with up to
		' four decimals, while the box shows two: cost 12.3456 at 10 percent gives 13.58016,
		' stored as "13.5802" and shown as "13.58".
		If e.KeyData = Keys.R Then
            e.SuppressKeyPress = True
			'put back 2 decimals on
			If cost <> 0 Then
				tax = cost * (Val(ivlist0(Row).tax0) / 100)
				sell = cost + tax
                ivlist0(Row).Sell0 = Format(sell, "0.00##")
				 ' calcBotLine is called with the row as soon as its stored sell value changes.
				 calcBotLine(Row)
			End If
            sellbox(Row).Text = Format(sell, "0.00")
            SelectNextControl(sender, True, True, True, True)
		End If
		' D takes the typed number as a percentage off the row's stored sell price: 200 with 15
		' typed becomes 170.00.
		If e.KeyData = Keys.D Then
            e.SuppressKeyPress = True
			'less margin
			sell = Val(ivlist0(Row).Sell0)
			sell = sell - (sell * (Val(sellbox(Row).Text) / 100))
            sellbox(Row).Text = Format(sell, "0.00")
            SelectNextControl(sender, True, True, True, True)

        End If
    End Sub

    ''' <summary>
    ''' Quantity column keys: the same navigation, except that Enter stops at the last row.
    ''' </summary>
    Private Sub QutCol_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox321.KeyDown, TextBox361.KeyDown, TextBox362.KeyDown, TextBox363.KeyDown, TextBox364.KeyDown, TextBox365.KeyDown, TextBox366.KeyDown, TextBox367.KeyDown, TextBox368.KeyDown, TextBox369.KeyDown, TextBox370.KeyDown, TextBox371.KeyDown, TextBox372.KeyDown, TextBox373.KeyDown, TextBox374.KeyDown, TextBox375.KeyDown, TextBox376.KeyDown, TextBox377.KeyDown, TextBox378.KeyDown, TextBox379.KeyDown, TextBox380.KeyDown, TextBox341.KeyDown, TextBox342.KeyDown, TextBox343.KeyDown, TextBox344.KeyDown, TextBox345.KeyDown, TextBox346.KeyDown, TextBox347.KeyDown, TextBox348.KeyDown, TextBox349.KeyDown, TextBox350.KeyDown, TextBox351.KeyDown, TextBox352.KeyDown, TextBox353.KeyDown, TextBox354.KeyDown, TextBox355.KeyDown, TextBox356.KeyDown, TextBox357.KeyDown, TextBox358.KeyDown, TextBox359.KeyDown, TextBox360.KeyDown, TextBox381.KeyDown, TextBox382.KeyDown, TextBox383.KeyDown, TextBox384.KeyDown, TextBox385.KeyDown, TextBox386.KeyDown, TextBox387.KeyDown, TextBox388.KeyDown, TextBox389.KeyDown, TextBox390.KeyDown, TextBox391.KeyDown, TextBox392.KeyDown, TextBox393.KeyDown, TextBox394.KeyDown, TextBox395.KeyDown, TextBox396.KeyDown, TextBox397.KeyDown, TextBox398.KeyDown, TextBox399.KeyDown, TextBox400.KeyDown, TextBox322.KeyDown, TextBox323.KeyDown, TextBox324.KeyDown, TextBox325.KeyDown, TextBox326.KeyDown, TextBox327.KeyDown, TextBox328.KeyDown, TextBox329.KeyDown, TextBox330.KeyDown, TextBox331.KeyDown, TextBox332.KeyDown, TextBox333.KeyDown, TextBox334.KeyDown, TextBox335.KeyDown, TextBox336.KeyDown, TextBox337.KeyDown, TextBox338.KeyDown, TextBox339.KeyDown, TextBox340.KeyDown
		
        If (InvMode = 0) Or (IvTopRec0.Stat0 = "P") Then Exit Sub
		If e.KeyData = Keys.Enter Then
			' On row 80 Enter is still swallowed but focus stays put, so quantity entry does not
			' run past the end of the grid.
			If Row < 80 Then SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
		End If
		If e.KeyData = Keys.Down Then
			If Row < 80 Then partbox(Row + 1).Focus()
            e.SuppressKeyPress = True
		End If
		If e.KeyData = Keys.Up Then
			If Row > 1 Then partbox(Row - 1).Focus()
            e.SuppressKeyPress = True
		End If

		' Same paging targets as the other columns; Row is set before the part box is focused.
		If e.KeyData = Keys.PageDown Then
			If Row < 20 Then Row = 20 : partbox(Row).Focus() : Exit Sub
			If Row < 40 Then Row = 40 : partbox(Row).Focus() : Exit Sub
			If Row < 60 Then Row = 60 : partbox(Row).Focus() : Exit Sub
			If Row < 80 Then Row = 80 : partbox(Row).Focus() : Exit Sub
            e.SuppressKeyPress = True
		End If
		If e.KeyData = Keys.PageUp Then
			If Row > 61 Then Row = 61 : partbox(Row).Focus() : Exit Sub
			If Row > 41 Then Row = 41 : partbox(Row).Focus() : Exit Sub
			If Row > 21 Then Row = 21 : partbox(Row).Focus() : Exit Sub
			If Row > 1 Then Row = 1 : partbox(Row).Focus() : Exit Sub
            e.SuppressKeyPress = True
		End If

	End Sub

    ''' <summary>
    ''' Hovering over any part box shows the keyboard shortcut help, even on a posted invoice, since
    ''' it only changes helpbox.
    ''' </summary>
    Private Sub partcol_MouseEnter(sender As Object, e As EventArgs) Handles TextBox1.MouseEnter, TextBox40.MouseEnter, TextBox21.MouseEnter, TextBox22.MouseEnter, TextBox23.MouseEnter, TextBox24.MouseEnter, TextBox25.MouseEnter, TextBox26.MouseEnter, TextBox27.MouseEnter, TextBox28.MouseEnter, TextBox29.MouseEnter, TextBox30.MouseEnter, TextBox31.MouseEnter, TextBox32.MouseEnter, TextBox33.MouseEnter, TextBox34.MouseEnter, TextBox35.MouseEnter, TextBox36.MouseEnter, TextBox37.MouseEnter, TextBox38.MouseEnter, TextBox39.MouseEnter, TextBox41.MouseEnter, TextBox42.MouseEnter, TextBox43.MouseEnter, TextBox44.MouseEnter, TextBox45.MouseEnter, TextBox46.MouseEnter, TextBox47.MouseEnter, TextBox48.MouseEnter, TextBox49.MouseEnter, TextBox50.MouseEnter, TextBox51.MouseEnter, TextBox52.MouseEnter, TextBox53.MouseEnter, TextBox54.MouseEnter, TextBox55.MouseEnter, TextBox56.MouseEnter, TextBox57.MouseEnter, TextBox58.MouseEnter, TextBox59.MouseEnter, TextBox60.MouseEnter, TextBox61.MouseEnter, TextBox62.MouseEnter, TextBox63.MouseEnter, TextBox64.MouseEnter, TextBox65.MouseEnter, TextBox66.MouseEnter, TextBox67.MouseEnter, TextBox68.MouseEnter, TextBox69.MouseEnter, TextBox70.MouseEnter, TextBox71.MouseEnter, TextBox72.MouseEnter, TextBox73.MouseEnter, TextBox74.MouseEnter, TextBox75.MouseEnter, TextBox76.MouseEnter, TextBox77.MouseEnter, TextBox78.MouseEnter, TextBox79.MouseEnter, TextBox80.MouseEnter, TextBox20.MouseEnter, TextBox19.MouseEnter, TextBox18.MouseEnter, TextBox17.MouseEnter, TextBox16.MouseEnter, TextBox15.MouseEnter, TextBox14.MouseEnter, TextBox13.MouseEnter, TextBox12.MouseEnter, TextBox11.MouseEnter, TextBox10.MouseEnter, TextBox9.MouseEnter, TextBox8.MouseEnter, TextBox7.MouseEnter, TextBox6.MouseEnter, TextBox5.MouseEnter, TextBox4.MouseEnter, TextBox3.MouseEnter, TextBox2.MouseEnter
        helpbox.Text = "[Ctrl P]=PasteBlockText   [Ctrl G]=GetBlockText   [Ctrl T]=Total   [Ctrl S]=SubTotal   [Ctrl B]=Blank   [Ctrl Del]=Delete   [Ctrl Ins]=Insert   [Ctrl L]=Labour   [Ctrl D] =Discount   [Ctrl %]=SubDiscount" & vbCr & " [Ctrl / ]=Date   [ | ]DontPrint   [Ctrl F]=FindStock   [Ctrl H]=WeightHidden   [Ctrl W]=WeightShown"
	End Sub
	
	''' <summary>
	''' Runs when a part box gains focus: either locks it, or makes it the current row and loads its
	''' text from ivlist0.
	''' </summary>
	Private Sub PartCol_Enter(sender As Object, e As EventArgs) _
 Handles TextBox1.Enter, TextBox40.Enter, TextBox21.Enter, TextBox22.Enter, TextBox23.Enter, TextBox24.Enter, TextBox25.Enter, TextBox26.Enter, TextBox27.Enter, TextBox28.Enter, TextBox29.Enter, TextBox30.Enter, TextBox31.Enter, TextBox32.Enter, TextBox33.Enter, TextBox34.Enter, TextBox35.Enter, TextBox36.Enter, TextBox37.Enter, TextBox38.Enter, TextBox39.Enter, TextBox41.Enter, TextBox42.Enter, TextBox43.Enter, TextBox44.Enter, TextBox45.Enter, TextBox46.Enter, TextBox47.Enter, TextBox48.Enter, TextBox49.Enter, TextBox50.Enter, TextBox51.Enter, TextBox52.Enter, TextBox53.Enter, TextBox54.Enter, TextBox55.Enter, TextBox56.Enter, TextBox57.Enter, TextBox58.Enter, TextBox59.Enter, TextBox60.Enter, TextBox61.Enter, TextBox62.Enter, TextBox63.Enter, TextBox64.Enter, TextBox65.Enter, TextBox66.Enter, TextBox67.Enter, TextBox68.Enter, TextBox69.Enter, TextBox70.Enter, TextBox71.Enter, TextBox72.Enter, TextBox73.Enter, TextBox74.Enter, TextBox75.Enter, TextBox76.Enter, TextBox77.Enter, TextBox78.Enter, TextBox79.Enter, TextBox80.Enter, TextBox20.Enter, TextBox19.Enter, TextBox18.Enter, TextBox17.Enter, TextBox16.Enter, TextBox15.Enter, TextBox14.Enter, TextBox13.Enter, TextBox12.Enter, TextBox11.Enter, TextBox10.Enter, TextBox9.Enter, TextBox8.Enter, TextBox7.Enter, TextBox6.Enter, TextBox5.Enter, TextBox4.Enter, TextBox3.Enter, TextBox2.Enter
		' Locked invoices push focus away to namebox, so the part text cannot be edited even by
		' clicking into it.
		If (InvMode = 0) Or (IvTopRec0.Stat0 = "P") Then
			sender.ReadOnly = True
			namebox.Focus()
			Exit Sub
        Else
            sender.ReadOnly = False
            ' Attaches the C1Spell1 component's as-you-type checking to the focused part box.
            C1Spell1.CheckTyping(sender)
            'change colors back of boxes to default
            partbox(Row).BackColor = RGB(240, 240, 240)
            ' These five boxes still belong to the previous row because Row is reassigned only
            ' afterwards; this order un-highlights the row being left.
            costbox(Row).BackColor = RGB(240, 240, 240)
            taxbox(Row).BackColor = RGB(240, 240, 240)
            sellbox(Row).BackColor = RGB(240, 240, 240)
            Qtybox(Row).BackColor = RGB(240, 240, 240)
            ' The Tag of each part box holds its row number, and Row is the shared index used by
            ' every other handler in this form.
            Row = sender.tag
            sender.BackColor = Color.White
            partbox(Row).SelectAll()
        End If
		
		helpbox.Text = "[Ctrl P]=PasteBlockText   [Ctrl G]=GetBlockText   [Ctrl T]=Total   [Ctrl S]=SubTotal   [Ctrl B]=Blank   [Ctrl Del]=Delete   [Ctrl Ins]=Insert   [Ctrl L]=Labour   [Ctrl D] =Discount   [Ctrl %]=SubDiscount" & vbCr & " [Ctrl / ]=Date   [ | ]DontPrint   [Ctrl F]=FindStock   [Ctrl H]=WeightHidden   [Ctrl W]=WeightShown"
        ' Totals are recalculated only when focus moves to a different row, not on every box entry
        ' within the same row.
        If Row <> lastrow Then
            InvReTotal()
            lastrow = Row
        End If

        ' Rows with a FileName0 show and edit only the 45-character name; other rows edit a
        ' 60-character line in which the first 15 characters are the part number, so RTrim of both
        ' fields rebuilds the text PartCol_Leave splits again.
        If Trim(ivlist0(Row).FileName0) <> "" Then
            partbox(Row).Text = RTrim(ivlist0(Row).partname0)
            partbox(Row).MaxLength = 45
        Else
            partbox(Row).Text = RTrim(ivlist0(Row).partnum0 + ivlist0(Row).partname0)
            partbox(Row).MaxLength = 60
        End If
	End Sub
	
	''' <summary>
	''' Runs when a part box loses focus: splits or pads its text back into the fixed-width ivlist0
	''' fields and recalculates the row.
	''' </summary>
	Private Sub PartCol_Leave(sender As Object, e As EventArgs) _
 Handles TextBox1.Leave, TextBox40.Leave, TextBox21.Leave, TextBox22.Leave, TextBox23.Leave, TextBox24.Leave, TextBox25.Leave, TextBox26.Leave, TextBox27.Leave, TextBox28.Leave, TextBox29.Leave, TextBox30.Leave, TextBox31.Leave, TextBox32.Leave, TextBox33.Leave, TextBox34.Leave, TextBox35.Leave, TextBox36.Leave, TextBox37.Leave, TextBox38.Leave, TextBox39.Leave, TextBox41.Leave, TextBox42.Leave, TextBox43.Leave, TextBox44.Leave, TextBox45.Leave, TextBox46.Leave, TextBox47.Leave, TextBox48.Leave, TextBox49.Leave, TextBox50.Leave, TextBox51.Leave, TextBox52.Leave, TextBox53.Leave, TextBox54.Leave, TextBox55.Leave, TextBox56.Leave, TextBox57.Leave, TextBox58.Leave, TextBox59.Leave, TextBox60.Leave, TextBox61.Leave, TextBox62.Leave, TextBox63.Leave, TextBox64.Leave, TextBox65.Leave, TextBox66.Leave, TextBox67.Leave, TextBox68.Leave, TextBox69.Leave, TextBox70.Leave, TextBox71.Leave, TextBox72.Leave, TextBox73.Leave, TextBox74.Leave, TextBox75.Leave, TextBox76.Leave, TextBox77.Leave, TextBox78.Leave, TextBox79.Leave, TextBox80.Leave, TextBox20.Leave, TextBox19.Leave, TextBox18.Leave, TextBox17.Leave, TextBox16.Leave, TextBox15.Leave, TextBox14.Leave, TextBox13.Leave, TextBox12.Leave, TextBox11.Leave, TextBox10.Leave, TextBox9.Leave, TextBox8.Leave, TextBox7.Leave, TextBox6.Leave, TextBox5.Leave, TextBox4.Leave, TextBox3.Leave, TextBox2.Leave
        ' Guard keeps a locked invoice's records from being rewritten by a focus change.
        If (InvMode = 0) Or (IvTopRec0.Stat0 = "P") Then Exit Sub
		' Row is taken from the Tag again because focus may have moved without the shared Row
		' tracking this box.
		Row = sender.tag
        If Trim(ivlist0(Row).FileName0) <> "" Then
            partbox(Row).Text = partbox(Row).Text
            ' PadRight only pads, so the name is at least 45 characters; MaxLength 45, set on
            ' Enter, keeps it to exactly 45.
            ivlist0(Row).partname0 = partbox(Row).Text.PadRight(45)
        Else
            ' The line is padded to 60 and cut into a 15-character part number and a 45-character
            ' name: "ABC123" followed by spaces up to column 15 and then "Widget" yields partnum0
            ' "ABC123" padded to 15 and partname0 "Widget" padded to 45.
            partbox(Row).Text = Mid(partbox(Row).Text.PadRight(60), 1, 15) + Mid(partbox(Row).Text.PadRight(60), 16, 45)
            ivlist0(Row).partnum0 = Mid(partbox(Row).Text.PadRight(60), 1, 15)
            ivlist0(Row).partname0 = Mid(partbox(Row).Text.PadRight(60), 16, 45)
        End If

        ' calcBotLine receives the row after the text fields are stored.
        calcBotLine(Row)

    End Sub

    ''' <summary>
    ''' Hover help for the cost column; on a posted invoice it also shows the stored cost in the
    ''' hovered box.
    ''' </summary>
    Private Sub costcol_MouseEnter(sender As Object, e As EventArgs) Handles TextBox81.MouseEnter, TextBox120.MouseEnter, TextBox101.MouseEnter, TextBox102.MouseEnter, TextBox103.MouseEnter, TextBox104.MouseEnter, TextBox105.MouseEnter, TextBox106.MouseEnter, TextBox107.MouseEnter, TextBox108.MouseEnter, TextBox109.MouseEnter, TextBox110.MouseEnter, TextBox111.MouseEnter, TextBox112.MouseEnter, TextBox113.MouseEnter, TextBox114.MouseEnter, TextBox115.MouseEnter, TextBox116.MouseEnter, TextBox117.MouseEnter, TextBox118.MouseEnter, TextBox141.MouseEnter, TextBox142.MouseEnter, TextBox143.MouseEnter, TextBox144.MouseEnter, TextBox145.MouseEnter, TextBox146.MouseEnter, TextBox147.MouseEnter, TextBox148.MouseEnter, TextBox149.MouseEnter, TextBox150.MouseEnter, TextBox151.MouseEnter, TextBox152.MouseEnter, TextBox153.MouseEnter, TextBox154.MouseEnter, TextBox155.MouseEnter, TextBox156.MouseEnter, TextBox157.MouseEnter, TextBox158.MouseEnter, TextBox159.MouseEnter, TextBox160.MouseEnter, TextBox92.MouseEnter, TextBox93.MouseEnter, TextBox94.MouseEnter, TextBox95.MouseEnter, TextBox96.MouseEnter, TextBox97.MouseEnter, TextBox98.MouseEnter, TextBox99.MouseEnter, TextBox100.MouseEnter, TextBox86.MouseEnter, TextBox87.MouseEnter, TextBox88.MouseEnter, TextBox89.MouseEnter, TextBox90.MouseEnter, TextBox91.MouseEnter, TextBox84.MouseEnter, TextBox85.MouseEnter, TextBox83.MouseEnter, TextBox82.MouseEnter
		helpbox.Text = "When highlighted this input box shows or edits the ex-tax Buy price.  When not highlighted the ex-tax Sell price Shows.  To Remove Tax off the price type 'X' after amount."
		'this ensures that no review occurs afer an invoice is posted
        If (IvTopRec0.Stat0 = "P") Then
            ' The box is made read-only and focus moved away before its text is replaced with the
            ' stored cost0, so the displayed cost cannot be edited.
            sender.ReadOnly = True
            namebox.Focus()
            temprow = sender.tag
            sender.Text = Trim(ivlist0(temprow).cost0)
        End If

    End Sub

    ''' <summary>
    ''' On a posted invoice, the row hovered last goes through calcBotLine again after the hover
    ''' replaced its cost box text.
    ''' </summary>
    Private Sub CostCol_MouseLeave(sender As Object, e As EventArgs) Handles TextBox81.MouseLeave, TextBox120.MouseLeave, TextBox101.MouseLeave, TextBox102.MouseLeave, TextBox103.MouseLeave, TextBox104.MouseLeave, TextBox105.MouseLeave, TextBox106.MouseLeave, TextBox107.MouseLeave, TextBox108.MouseLeave, TextBox109.MouseLeave, TextBox110.MouseLeave, TextBox111.MouseLeave, TextBox112.MouseLeave, TextBox113.MouseLeave, TextBox114.MouseLeave, TextBox115.MouseLeave, TextBox116.MouseLeave, TextBox117.MouseLeave, TextBox118.MouseLeave, TextBox141.MouseLeave, TextBox142.MouseLeave, TextBox143.MouseLeave, TextBox144.MouseLeave, TextBox145.MouseLeave, TextBox146.MouseLeave, TextBox147.MouseLeave, TextBox148.MouseLeave, TextBox149.MouseLeave, TextBox150.MouseLeave, TextBox151.MouseLeave, TextBox152.MouseLeave, TextBox153.MouseLeave, TextBox154.MouseLeave, TextBox155.MouseLeave, TextBox156.MouseLeave, TextBox157.MouseLeave, TextBox158.MouseLeave, TextBox159.MouseLeave, TextBox160.MouseLeave, TextBox92.MouseLeave, TextBox93.MouseLeave, TextBox94.MouseLeave, TextBox95.MouseLeave, TextBox96.MouseLeave, TextBox97.MouseLeave, TextBox98.MouseLeave, TextBox99.MouseLeave, TextBox100.MouseLeave, TextBox86.MouseLeave, TextBox87.MouseLeave, TextBox88.MouseLeave, TextBox89.MouseLeave, TextBox90.MouseLeave, TextBox91.MouseLeave, TextBox84.MouseLeave, TextBox85.MouseLeave, TextBox83.MouseLeave, TextBox82.MouseLeave
        If (IvTopRec0.Stat0 = "P") Then
            temprow = sender.tag
            calcBotLine(temprow)
        End If
	End Sub
	
    ''' <summary>
    ''' Runs when a cost box gains focus: locks it or makes it the current row, then shows the
    ''' stored cost for editing.
    ''' </summary>
    Private Sub CostCol_Enter(sender As Object, e As EventArgs) _
  Handles TextBox81.Enter, TextBox120.Enter, TextBox101.Enter, TextBox102.Enter, TextBox103.Enter, TextBox104.Enter, TextBox105.Enter, TextBox106.Enter, TextBox107.Enter, TextBox108.Enter, TextBox109.Enter, TextBox110.Enter, TextBox111.Enter, TextBox112.Enter, TextBox113.Enter, TextBox114.Enter, TextBox115.Enter, TextBox116.Enter, TextBox117.Enter, TextBox118.Enter, TextBox141.Enter, TextBox142.Enter, TextBox143.Enter, TextBox144.Enter, TextBox145.Enter, TextBox146.Enter, TextBox147.Enter, TextBox148.Enter, TextBox149.Enter, TextBox150.Enter, TextBox151.Enter, TextBox152.Enter, TextBox153.Enter, TextBox154.Enter, TextBox155.Enter, TextBox156.Enter, TextBox157.Enter, TextBox158.Enter, TextBox159.Enter, TextBox160.Enter, TextBox92.Enter, TextBox93.Enter, TextBox94.Enter, TextBox95.Enter, TextBox96.Enter, TextBox97.Enter, TextBox98.Enter, TextBox99.Enter, TextBox100.Enter, TextBox86.Enter, TextBox87.Enter, TextBox88.Enter, TextBox89.Enter, TextBox90.Enter, TextBox91.Enter, TextBox84.Enter, TextBox85.Enter, TextBox83.Enter, TextBox82.Enter
		' Same locking rule as the part column: no editing in view mode or on a posted invoice.
		If (InvMode = 0) Or (IvTopRec0.Stat0 = "P") Then
			sender.ReadOnly = True
			namebox.Focus()
			Exit Sub
        Else
            sender.ReadOnly = False
            ' The colour reset uses the old Row before it is replaced, so the previously active
            ' row loses its highlight.
            partbox(Row).BackColor = RGB(240, 240, 240)
            costbox(Row).BackColor = RGB(240, 240, 240)
            taxbox(Row).BackColor = RGB(240, 240, 240)
            sellbox(Row).BackColor = RGB(240, 240, 240)
            Qtybox(Row).BackColor = RGB(240, 240, 240)
            Row = sender.tag
            sender.BackColor = Color.White
        End If
		helpbox.Text = "When highlighted this input box shows or edits the ex-tax Buy price.  When not highlighted the ex-tax Sell price Shows.  To Remove Tax off the price type 'X' after amount."
        ' Totals rerun only when this entry moves to a different row.
        If Row <> lastrow Then
            InvReTotal()
            lastrow = Row
        End If
        ' "#.####" shows up to four decimals with no trailing zeros: 12.5 shows as "12.5", and a
        ' zero cost shows an empty box ready for typing.
        costbox(Row).Text = Format(Val(ivlist0(Row).cost0), "#.####")
        costbox(Row).SelectAll()
    End Sub
	
	''' <summary>
	''' Runs when a cost box loses focus: stores the typed cost and recalculates the row.
	''' </summary>
	Private Sub CostCol_Leave(sender As Object, e As EventArgs) _
  Handles TextBox81.Leave, TextBox120.Leave, TextBox101.Leave, TextBox102.Leave, TextBox103.Leave, TextBox104.Leave, TextBox105.Leave, TextBox106.Leave, TextBox107.Leave, TextBox108.Leave, TextBox109.Leave, TextBox110.Leave, TextBox111.Leave, TextBox112.Leave, TextBox113.Leave, TextBox114.Leave, TextBox115.Leave, TextBox116.Leave, TextBox117.Leave, TextBox118.Leave, TextBox141.Leave, TextBox142.Leave, TextBox143.Leave, TextBox144.Leave, TextBox145.Leave, TextBox146.Leave, TextBox147.Leave, TextBox148.Leave, TextBox149.Leave, TextBox150.Leave, TextBox151.Leave, TextBox152.Leave, TextBox153.Leave, TextBox154.Leave, TextBox155.Leave, TextBox156.Leave, TextBox157.Leave, TextBox158.Leave, TextBox159.Leave, TextBox160.Leave, TextBox92.Leave, TextBox93.Leave, TextBox94.Leave, TextBox95.Leave, TextBox96.Leave, TextBox97.Leave, TextBox98.Leave, TextBox99.Leave, TextBox100.Leave, TextBox86.Leave, TextBox87.Leave, TextBox88.Leave, TextBox89.Leave, TextBox90.Leave, TextBox91.Leave, TextBox84.Leave, TextBox85.Leave, TextBox83.Leave, TextBox82.Leave
		If (InvMode = 0) Or (IvTopRec0.Stat0 = "P") Then Exit Sub
		Row = sender.tag
        ' Val reads the leading number and gives 0 for non-numeric text; the result is stored as
        ' text padded to 10 characters.
        ivlist0(Row).cost0 = Val(costbox(Row).Text).ToString.PadRight(10)
        calcBotLine(Row)
        ' cost and sell are the shared values as they stand after calcBotLine; with a cost but no
        ' sell, the box is set back to the stored cost text.
        If cost <> 0 And sell = 0 Then
            costbox(Row).Text = ivlist0(Row).cost0
        End If

    End Sub

    ''' <summary>
    ''' Hover help for the tax column; it only updates helpbox.
    ''' </summary>
    Private Sub taxcol_MouseEnter(sender As Object, e As EventArgs) Handles TextBox161.MouseEnter, TextBox181.MouseEnter, TextBox182.MouseEnter, TextBox183.MouseEnter, TextBox184.MouseEnter, TextBox185.MouseEnter, TextBox186.MouseEnter, TextBox187.MouseEnter, TextBox188.MouseEnter, TextBox189.MouseEnter, TextBox190.MouseEnter, TextBox191.MouseEnter, TextBox192.MouseEnter, TextBox193.MouseEnter, TextBox194.MouseEnter, TextBox195.MouseEnter, TextBox196.MouseEnter, TextBox197.MouseEnter, TextBox198.MouseEnter, TextBox199.MouseEnter, TextBox200.MouseEnter, TextBox201.MouseEnter, TextBox202.MouseEnter, TextBox203.MouseEnter, TextBox204.MouseEnter, TextBox205.MouseEnter, TextBox206.MouseEnter, TextBox207.MouseEnter, TextBox208.MouseEnter, TextBox209.MouseEnter, TextBox210.MouseEnter, TextBox211.MouseEnter, TextBox212.MouseEnter, TextBox213.MouseEnter, TextBox214.MouseEnter, TextBox215.MouseEnter, TextBox216.MouseEnter, TextBox217.MouseEnter, TextBox218.MouseEnter, TextBox219.MouseEnter, TextBox220.MouseEnter, TextBox224.MouseEnter, TextBox225.MouseEnter, TextBox226.MouseEnter, TextBox227.MouseEnter, TextBox228.MouseEnter, TextBox229.MouseEnter, TextBox230.MouseEnter, TextBox231.MouseEnter, TextBox232.MouseEnter, TextBox233.MouseEnter, TextBox234.MouseEnter, TextBox235.MouseEnter, TextBox236.MouseEnter, TextBox237.MouseEnter, TextBox238.MouseEnter, TextBox239.MouseEnter, TextBox240.MouseEnter, TextBox221.MouseEnter, TextBox222.MouseEnter, TextBox223.MouseEnter, TextBox162.MouseEnter, TextBox163.MouseEnter, TextBox164.MouseEnter, TextBox165.MouseEnter, TextBox166.MouseEnter, TextBox167.MouseEnter, TextBox168.MouseEnter, TextBox169.MouseEnter, TextBox170.MouseEnter, TextBox171.MouseEnter, TextBox172.MouseEnter, TextBox173.MouseEnter, TextBox174.MouseEnter, TextBox175.MouseEnter, TextBox176.MouseEnter, TextBox177.MouseEnter, TextBox178.MouseEnter, TextBox179.MouseEnter, TextBox180.MouseEnter
		helpbox.Text = "Type in the tax percentage for this item eg. 10 = 10 percent"
	End Sub
	
    ''' <summary>
    ''' Runs when a tax box gains focus: locks it or makes it the current row and selects its
    ''' contents.
    ''' </summary>
    Private Sub TaxCol_Enter(sender As Object, e As EventArgs) _
  Handles TextBox161.Enter, TextBox181.Enter, TextBox182.Enter, TextBox183.Enter, TextBox184.Enter, TextBox185.Enter, TextBox186.Enter, TextBox187.Enter, TextBox188.Enter, TextBox189.Enter, TextBox190.Enter, TextBox191.Enter, TextBox192.Enter, TextBox193.Enter, TextBox194.Enter, TextBox195.Enter, TextBox196.Enter, TextBox197.Enter, TextBox198.Enter, TextBox199.Enter, TextBox200.Enter, TextBox201.Enter, TextBox202.Enter, TextBox203.Enter, TextBox204.Enter, TextBox205.Enter, TextBox206.Enter, TextBox207.Enter, TextBox208.Enter, TextBox209.Enter, TextBox210.Enter, TextBox211.Enter, TextBox212.Enter, TextBox213.Enter, TextBox214.Enter, TextBox215.Enter, TextBox216.Enter, TextBox217.Enter, TextBox218.Enter, TextBox219.Enter, TextBox220.Enter, TextBox224.Enter, TextBox225.Enter, TextBox226.Enter, TextBox227.Enter, TextBox228.Enter, TextBox229.Enter, TextBox230.Enter, TextBox231.Enter, TextBox232.Enter, TextBox233.Enter, TextBox234.Enter, TextBox235.Enter, TextBox236.Enter, TextBox237.Enter, TextBox238.Enter, TextBox239.Enter, TextBox240.Enter, TextBox221.Enter, TextBox222.Enter, TextBox223.Enter, TextBox162.Enter, TextBox163.Enter, TextBox164.Enter, TextBox165.Enter, TextBox166.Enter, TextBox167.Enter, TextBox168.Enter, TextBox169.Enter, TextBox170.Enter, TextBox171.Enter, TextBox172.Enter, TextBox173.Enter, TextBox174.Enter, TextBox175.Enter, TextBox176.Enter, TextBox177.Enter, TextBox178.Enter, TextBox179.Enter, TextBox180.Enter
        ' Same view/posted lock as the other columns.
        If (InvMode = 0) Or (IvTopRec0.Stat0 = "P") Then
            sender.ReadOnly = True
            namebox.Focus()
            Exit Sub
        Else
            sender.ReadOnly = False
            ' Previous row's boxes are reset before Row is reassigned from this box's Tag.
            partbox(Row).BackColor = RGB(240, 240, 240)
            costbox(Row).BackColor = RGB(240, 240, 240)
            taxbox(Row).BackColor = RGB(240, 240, 240)
            sellbox(Row).BackColor = RGB(240, 240, 240)
            Qtybox(Row).BackColor = RGB(240, 240, 240)
            Row = sender.tag
            sender.BackColor = Color.White
        End If
		' Selecting all the text lets a typed rate replace the old one directly.
		taxbox(Row).SelectAll()
		helpbox.Text = "Type in the tax percentage for this item eg. 10 = 10 percent"

        ' Totals are recalculated only when the focused row changes.
        If Row <> lastrow Then
            InvReTotal()
            lastrow = Row
        End If
    End Sub
End Class
