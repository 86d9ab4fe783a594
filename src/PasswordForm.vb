' Shows a PIN prompt for the action whose code is in the shared password variable, and reports the
' result through shared variables. Each time the form becomes visible it loads this computer's
' setup file and takes the stored PIN for that code. It hides at once when that PIN is blank or
' zero, or when the code is unknown. OK compares the trimmed input with the PIN; a wrong entry or
' Exit sets password to 0, so password stays nonzero only when access is granted.
Imports Label = System.Windows.Forms.Label

Public Class PasswordForm
    ''' <summary>
    ''' Expected PIN for the current code; "0" means no PIN is set, so the prompt is skipped.
    ''' </summary>
    Dim pin As String


    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        PasswordBox.Select()
        If Trim(PasswordBox.Text) = pin Then
            ' The checkbox is shown only for code 12, so pinUnlocked is set only for the
            ' invoice-change PIN.
            If unlockck.Checked = True Then
                pinUnlocked = 1
            End If
            Me.Hide()
        Else
            ' Failure: password becomes 0 and pinUnlocked is reset, so later code-12 prompts ask
            ' for the PIN again.
            password = 0
            Me.Hide()
            pinUnlocked = 0
            unlockck.Checked = False
        End If
    End Sub

    Private Sub Exit_Button_Click(sender As Object, e As EventArgs) Handles Exit_Button.Click
        PasswordBox.Focus()
        ' Cancelling also clears password, but pinUnlocked keeps its value.
        password = 0
        unlockck.Checked = False
        Me.Hide()
    End Sub


    Private Sub PasswordBox_KeyDown(sender As Object, e As KeyEventArgs) Handles PasswordBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Nothing is passed as e because neither button handler reads it.
            OK_Button_Click(OK_Button, Nothing)
        End If
        If e.KeyCode = Keys.Escape Then
            Exit_Button_Click(Exit_Button, Nothing)
        End If
        If e.KeyData = Keys.Down Then
            ' Arguments are forward, tab stops only, nested controls and wrap around;
            ' SuppressKeyPress keeps the arrow key from reaching the textbox.
            SelectNextControl(DirectCast(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            SelectNextControl(DirectCast(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub PasswordForm_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        PasswordBox.Select()
        ' While pinUnlocked is 1 the dialog hides at once for the invoice-change PIN (12). In this
        ' form only a wrong PIN sets it back to 0.
        If pinUnlocked = 1 AndAlso password = 12 Then
            ' Hide does not leave the handler, so the rest of the setup below still runs.
            Me.Hide()
        End If
        ' The setup file name depends on the computer value, e.g. "2" gives "InvSetup2.fil".
        Dim filnam As String = "InvSetup" & computer & ".fil"
        Dim jp As Integer = 0
        Dim jst As Integer = 1
        Call loadone(filnam, jp, jst, 7, compsetupln)
        unlockck.Visible = False
        PasswordBox.Select()
        jst = password
        Select Case jst
            Case 1
                pin = Trim(pinSetup0.pinMaster0)
                ' Val returns 0 for blank or non-numeric text, so a stored "   " trims to "", Val
                ' gives 0, pin becomes "0" and the prompt is skipped.
                If Val(pin) = 0 Then pin = "0"
            Case 2
                pin = Trim(pinSetup0.pinBackup0)
                If Val(pin) = 0 Then pin = "0"
            Case 3
                pin = Trim(pinSetup0.pinUNins0)
                If Val(pin) = 0 Then pin = "0"
            Case 4
                pin = Trim(pinSetup0.pinPhone0)
                If Val(pin) = 0 Then pin = "0"
            Case 5
                pin = Trim(pinSetup0.pinDiary0)
                If Val(pin) = 0 Then pin = "0"
            Case 6
                pin = Trim(pinSetup0.pinPrice0)
                If Val(pin) = 0 Then pin = "0"
            Case 7
                pin = Trim(pinSetup0.pinOrder0)
                If Val(pin) = 0 Then pin = "0"
            Case 8
                pin = Trim(pinSetup0.pinCredit0)
                If Val(pin) = 0 Then pin = "0"
            Case 9
                pin = Trim(pinSetup0.pinPoint0)
                If Val(pin) = 0 Then pin = "0"
            Case 10
                pin = Trim(pinSetup0.pinLedger0)
                If Val(pin) = 0 Then pin = "0"
            Case 11
                pin = Trim(pinSetup0.pinInvoice0)
                If Val(pin) = 0 Then pin = "0"
            Case 12
                pin = Trim(pinSetup0.pinChangeIv0)
                If Val(pin) = 0 Then
                    pin = "0"
                Else
                    ' The checkbox is offered only when a real code-12 PIN exists.
                    unlockck.Visible = True
                End If
            Case 13
                pin = Trim(pinSetup0.pincredlimit0)
                If Val(pin) = 0 Then pin = "0"
            Case 14
                pin = Trim(pinSetup0.pinChangePos0)
                If Val(pin) = 0 Then pin = "0"
            Case 15
                pin = Trim(pinSetup0.pinChangeOrd0)
                If Val(pin) = 0 Then pin = "0"
            Case 16
                pin = Trim(pinSetup0.pinChangeSk0)
                If Val(pin) = 0 Then pin = "0"
            Case 17
                pin = Trim(pinSetup0.pinArchive0)
                If Val(pin) = 0 Then pin = "0"
            Case 18
                pin = Trim(pinSetup0.pinPosSetup0)
                If Val(pin) = 0 Then pin = "0"
            Case Else
                ' Unknown code: denied, and pin keeps its previous value for the check below.
                password = 0
                Me.Hide()
        End Select
        ' For a zero PIN the form hides with password unchanged, which grants access without
        ' input.
        If pin = "0" Then Me.Hide()
        ' Clears the box on each showing so no earlier entry remains.
        PasswordBox.Text = ""
    End Sub

    Private Sub unlockck_CheckedChanged(sender As Object, e As EventArgs) Handles unlockck.CheckedChanged
        PasswordBox.Select()
    End Sub

    Private Sub Panel1_MouseEnter(sender As Object, e As EventArgs) Handles Panel1.MouseEnter
        PasswordBox.Select()
    End Sub

    Private Sub PasswordForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PasswordBox.Select()
    End Sub
End Class
