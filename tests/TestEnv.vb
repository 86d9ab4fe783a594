' What every test needs before it drives the program: a data folder of its own, the globals that
' invform_Load sets at the start, and an answer for the program's message and input boxes (they are
' modal, so a timer on the test's thread answers them instead of a person).
Public Module TestEnv

    Public Answer As DialogResult = DialogResult.Yes
    Public InputReply As String = ""
    Public Messages As New List(Of String)
    Public DataDir As String
    Private WithEvents closer As Timer

    ''' <summary>A new data folder as the README's start makes it, current and NetPath, with the start's globals.</summary>
    Public Sub Fresh()
        DataDir = Path.Combine(Path.GetTempPath(), "invtest-" & Guid.NewGuid().ToString("N")) & "/"
        Directory.CreateDirectory(DataDir)
        ' The files that the README's start copies into a new data folder (sounds, white.jpg).
        For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src/install"))
            File.Copy(f, DataDir & Path.GetFileName(f))
        Next
        ChDir(DataDir)
        Answer = DialogResult.Yes
        InputReply = ""
        Messages.Clear()
        If closer IsNot Nothing Then closer.Dispose()
        closer = New Timer With {.Interval = 100}
        closer.Start()

        ' New screens, as a new start of the program has them (setting a default form to Nothing
        ' disposes the one a test before left open).
        Dim screens = Global.Invoice.My.MyProject.Forms
        For Each prop In screens.GetType().GetProperties()
            If GetType(Form).IsAssignableFrom(prop.PropertyType) Then prop.SetValue(screens, Nothing)
        Next

        ReDim IvBot10.line0(19)
        ReDim IvBot20.line0(59)
        computer = "1"
        ' The PIN and mail setup of a new computer (a test before may have chosen Outlook).
        pinSetup0 = New PinSetup
        ' No part file, customer list or job list is loaded yet and no new invoice is open, as at the start.
        FILENAME = ""
        custendi = 0 : custtempendi = 0 : subfind = 0 : CUSTfindList = 0 : jobArayEndi = 0 : newinvtag = 0
        ' LoadNetPath closes the folder with "\" (the program's separator, "/" under MONO_IOMAP).
        LoadNetPath(DataDir.TrimEnd("/"c))
    End Sub

    ''' <summary>Fresh, then what invform_Load and its first showing load behind the licence check.</summary>
    Public Sub Started()
        Fresh()
        memoPath = NetPath
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        LOADFile("catnames.fil", 150, 2, catln)
        LOADFile(memoPath + "UserName6.fil", 0, 4, Userln)
        LOADFile("jobClass.fil", 0, 6, classln)
        Using main As New invform()
            main.loadsetups()
        End Using
        LOADHEAD()
        loaddate()
        TaxYearSet()
        ReDim current(1)
        ReDim Due(1)
        ReDim overDue(1)
        Pre = Trim$(CompSetup0.ivprefix0)
    End Sub

    ''' <summary>Runs act once the (modal) form is on screen, as the user would act on it.</summary>
    Public Sub WhenShown(f As Form, act As Action)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If Not f.Visible Then Return
                               t.Stop()
                               act()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Runs a Private Sub or handler of a form as its button or the program does, with
    ''' that button (or the form) as sender.</summary>
    Public Sub Run(f As Object, name As String, Optional sender As Object = Nothing)
        Dim m = f.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        m.Invoke(f, If(m.GetParameters().Length = 0, Nothing, New Object() {If(sender, f), EventArgs.Empty}))
    End Sub

    Private Sub closer_Tick(sender As Object, e As EventArgs) Handles closer.Tick
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" Then
                Dim t = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(If(t Is Nothing, f.Text, CStr(t.GetValue(f))))
                f.DialogResult = Answer
                Exit For
            End If
            If f.GetType() Is GetType(Form) AndAlso f.AcceptButton IsNot Nothing Then
                Dim box = f.Controls.OfType(Of TextBox)().FirstOrDefault()
                If box IsNot Nothing Then box.Text = InputReply
                f.AcceptButton.PerformClick()
                Exit For
            End If
            ' The program's own input box: utilform's input panel (rwmod.inputboxf).
            Dim u = TryCast(f, utilform)
            If u IsNot Nothing AndAlso u.Visible AndAlso u.inputPanel.Visible Then
                u.TextBox.Text = InputReply
                u.okBut.PerformClick()
                Exit For
            End If
        Next
    End Sub

End Module
