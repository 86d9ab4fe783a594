' Drives a customer list window for invoicing. On Load it ticks the search checkboxes from the
' stored setup flags, moves panels to fixed positions, fills two combos from the user table and
' sizes the window. Each time the form is shown it reloads customer and setup data, fills the job
' class and recent lists, then refreshes the list. The virtual ListView draws its rows from
' custtemparay0, and the column click and size button reuse the shared values topp, Ht, wt and
' Hgt.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports C1.Win.C1Spell
Imports CustomExtensions
Imports C1.Win.C1BarCode
Imports RareFind.DigitalDocumentCreation
Imports Invoice.Invoices

Partial Public Class custForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#Region "Private Variables"
#End Region

#End Region

#Region "Load"
    Private Sub custForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ " & "Invoices - " & bizName
        ' A box is ticked only when its flag is exactly the string "1"; any other value, blank
        ' included, leaves it unticked.
        If CompSetup0.findFirstName0 = "1" Then FirstCk.Checked = True Else FirstCk.Checked = False
        If CompSetup0.findName0 = "1" Then NameCk.Checked = True Else NameCk.Checked = False
        If CompSetup0.findAddress0 = "1" Then AddCk.Checked = True Else AddCk.Checked = False
        If CompSetup0.findCity0 = "1" Then cityCk.Checked = True Else cityCk.Checked = False
        If CompSetup0.findPostCode0 = "1" Then PostCk.Checked = True Else PostCk.Checked = False
        If CompSetup0.findPhone0 = "1" Then PhCk.Checked = True Else PhCk.Checked = False
        If CompSetup0.findContact0 = "1" Then ContactCk.Checked = True Else ContactCk.Checked = False
        If CompSetup0.findSpare0 = "1" Then SpareCk.Checked = True Else SpareCk.Checked = False
        If CompSetup0.findCode0 = "1" Then CodeCk.Checked = True Else CodeCk.Checked = False
        If CompSetup0.findmob0 = "1" Then MobCk.Checked = True Else MobCk.Checked = False
        If CompSetup0.findemail0 = "1" Then EmailCk.Checked = True Else EmailCk.Checked = False

        'changes for note and other fields
        If CompSetup0.findnote0 = "1" Then noteCk.Checked = True Else noteCk.Checked = False
        If CompSetup0.findother0 = "1" Then otherCk.Checked = True Else otherCk.Checked = False

        notePanel.Top = 243
        notePanel.Left = 363
        findPanel.Top = 157
        findPanel.Left = 276
        newIvPanel.Top = 60
        newIvPanel.Left = 206

        I = 1
        Do
            salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
            serviceCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
            I = I + 1
        Loop Until I > 50

        ' Hgt is kept because tmaxbut_Click reads it again later.
        Hgt = Screen.FromControl(Me).WorkingArea.Size.Height

        ' This centres the form vertically, e.g. Hgt 1040 with Ht 800 gives topp 120; working
        ' areas below 780 pin it to 5.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then topp = 5

        ' MaxList0 wins over Maxheight0 when both are "1".
        If pinSetup0.MaxList0 = "1" Then
            Me.WindowState = FormWindowState.Maximized
        ElseIf pinSetup0.Maxheight0 = "1" Then
            Me.Top = 5
            Me.Height = Hgt - 20
            Me.Width = wt
        Else
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        End If
        If pinSetup0.scrollbut0 = "1" Then
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If

    End Sub
#End Region

#Region "Visible Changed"
    Public Sub custForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires on hide, so the reload below runs only when the form becomes
        ' visible.
        If Not Me.Visible Then Return
        ' The list stays disabled while data reloads and is enabled again on the last line.
        listPanel.Enabled = False

        ' loadone fills H, and Loadcust runs only when H is above custendi and subfind is 0.
        loadone("Anamedata.bw3", H, 0, 0, custln)
        If H > custendi And subfind = 0 Then
            Loadcust("Anamedata.bw3", custendi, custln)
        End If

        loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' A blank name gets a padded default and is written back with saveone so it persists; the
        ' labels show it trimmed.
        If Trim(AllSetup0.InvCodeName0) = "" Then AllSetup0.InvCodeName0 = "     Code Field" : saveone("AllSetup.fil", 0, 1, 6, SUln)
        If Trim(AllSetup0.InvSpareName0) = "" Then AllSetup0.InvSpareName0 = "    Spare field" : saveone("AllSetup.fil", 0, 1, 6, SUln)
        CodeLabel.Text = Trim(AllSetup0.InvCodeName0)
        spareLabel.Text = Trim(AllSetup0.InvSpareName0)

        listPanel.Visible = True
        totalPanel.Visible = True
        listPanel.Visible = True

        ' Str puts a leading space before a non-negative count.
        CountLabel.Text = Str(custtempendi)

        ' For list types 2 and 3 these three buttons are disabled; every other type enables them.
        If custlisttype = 2 Or custlisttype = 3 Then
            LNotPaid.Enabled = False : LastInvBut.Enabled = False
            listbut.Enabled = False
        Else
            LNotPaid.Enabled = True : LastInvBut.Enabled = True
            listbut.Enabled = True
        End If

        ' Clearing first stops repeated showings from duplicating the ten entries, classes 0 to 9.
        jobclassCombo.Items.Clear()
        For I = 0 To 9
            jobclassCombo.Items.Add(I.ToString & " - " & jClass0(I).jobClass0)
        Next I

        ' The recent list is built only while it has fewer than two items, so later showings keep
        ' it. Each of the 20 entries is loaded separately and gets a trailing space.
        If recentList.Items.Count < 2 Then
            recentList.Items.Clear()
            For I = 1 To 20
                loadone("recentCust" & computer & ".bw1", 20, I, 32, 35)
                recentList.Items.Add(rcb0.recentcust0 & Chr(32))
            Next I
        End If

        finddatasub()

        resetlistall()
        custlist.Select()
        Timer1.Enabled = True
        listPanel.Enabled = True

    End Sub
#End Region


    ''' <summary>
    ''' In virtual mode ItemIndex is 0-based and custtemparay0 is read 1-based, so row 0 shows entry
    ''' 1. The last subitem shows that 1-based number.
    ''' </summary>
    Private Sub custlist_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles custlist.RetrieveVirtualItem
        ' Create a new ListViewItem as needed

        e.Item = New ListViewItem(Format(Val(custtemparay0(e.ItemIndex + 1).custnum0), "0"))
        ' A LINK0 value above 1 puts "#" in front of the name.
        If Val(custtemparay0(e.ItemIndex + 1).LINK0) > 1 Then
            e.Item.SubItems.Add("#" & " " & Trim(custtemparay0(e.ItemIndex + 1).name0) & "  " & Trim(custtemparay0(e.ItemIndex + 1).first0))
        Else
            e.Item.SubItems.Add("  " & Trim(custtemparay0(e.ItemIndex + 1).name0) & "  " & Trim(custtemparay0(e.ItemIndex + 1).first0))
        End If

        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).contact0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).add0) & " " & Trim(custtemparay0(e.ItemIndex + 1).city0) & " " & Trim(custtemparay0(e.ItemIndex + 1).post0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).Dadd0) & " " & Trim(custtemparay0(e.ItemIndex + 1).Dcity0) & " " & Trim(custtemparay0(e.ItemIndex + 1).Dpost0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).email0))
        e.Item.SubItems.Add(Format(Val(custtemparay0(e.ItemIndex + 1).pointBAL0), "0"))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).rate0))
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).term0) & Trim(custtemparay0(e.ItemIndex + 1).md0))

        e.Item.SubItems.Add(Str(e.ItemIndex + 1))

        If Val(custtemparay0(e.ItemIndex + 1).deActive0) = 1 Then
            e.Item.ForeColor = Color.Magenta
        Else
            e.Item.ForeColor = RGB(64, 0, 0)
        End If

        ' Even 1-based rows are white. Odd rows are cream when CUSTfindList is 0 and pink
        ' otherwise, e.g. ItemIndex 0 is row 1, odd.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Drawing.Color.FromArgb(255, 255, 255)
        ElseIf CUSTfindList = 0 Then
            e.Item.BackColor = Drawing.Color.FromArgb(250, 245, 220)
        Else
            e.Item.BackColor = Drawing.Color.FromArgb(255, 225, 225)
        End If


    End Sub
    Private Sub custlist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles custlist.ColumnClick

        custlist.Columns(csort).Text = Mid(custlist.Columns(csort).Text, 2, Len(custlist.Columns(csort).Text) - 1)
        csort = e.Column
        custlist.Columns(csort).Text = "*" & custlist.Columns(csort).Text
        ' On an empty list the marker has already moved even though nothing is relisted.
        If custlist.Items.Count < 1 Then Beep() : Return
        ' With no focused row the list is rebuilt without recording a position.
        If custlist.FocusedItem Is Nothing Then resetlistall() : Return
        custlistindex = custlist.FocusedItem.Index
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' A record number of 0 is stored as 1.
        If custrecnum = 0 Then custrecnum = 1

        resetlistall()
    End Sub
#Region "exit buts"


    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' The exit work is handed to exitbut_Click, with 0 passed as the sender.
        exitbut_Click(0, e)
    End Sub


    ''' <summary>
    ''' Steps through sizes: maximized goes to the stored size centred; smaller than stored goes to
    ''' the stored size; taller than stored, or any screen below 780, maximizes; otherwise the form
    ''' takes full height.
    ''' </summary>
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        custlist.Focus()
        If Me.WindowState = FormWindowState.Maximized Then

            Me.WindowState = FormWindowState.Normal
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
            Me.Left = Screen.FromControl(Me).WorkingArea.Left + CInt((Screen.FromControl(Me).WorkingArea.Size.Width - Me.Width) / 2)
            Return
        ElseIf Me.Height < Ht - 2 Or Me.Width < wt - 2 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt

        ElseIf Me.Height > Ht + 1 And Not Me.WindowState = FormWindowState.Maximized Or Hgt < 780 Then
            Me.WindowState = FormWindowState.Maximized
            Return
        Else
            Me.Top = 5
            Me.Height = Hgt - 20
            Me.Width = wt
        End If
    End Sub


#End Region

End Class
