' Lets the user write an email and send it in one of three ways: through an SMTP server, through
' Outlook automation, or through the system's default mail handler (SendDefault). A caller sets
' the public fields (Host, From, To, Subject, Message, HTMLMessage, Attachments) before showing
' the form. VisibleChanged copies those fields into the controls, builds a read-only HTML preview
' and rebuilds the contact list. The send button copies the edited values back and closes the form
' with OK. SendSMTPEmail and SendOutlookEmail both turn the text into HTML and can add a
' letterhead image, depending on attachLHeadFile. Settings are read and written as records in
' per-computer setup files through loadone and saveone.
Imports System.IO
Imports System.Net.Mail
Imports System.Net
Imports System.ComponentModel
Imports Microsoft.Office.Interop

Public Class EmailForm
    ''' <summary>
    ''' Highest index that getcontacts has filled in Wcontactaray0. Each combo item ends with this
    ''' index so the selection handler can find its record.
    ''' </summary>
    Dim contactendi As Integer
    ''' <summary>
    ''' Number of files in the contacts folder. getcontacts uses it to size Wcontactaray0.
    ''' </summary>
    Dim contactcount As Integer
    ''' <summary>
    ''' Contacts folder found by getcontacts. editUserBut opens this folder or a .contact file
    ''' inside it.
    ''' </summary>
    Dim contactsPath As String
    Dim contactfilenam As String
    ''' <summary>
    ''' Hgt is the height of the screen's working area and topp is the form top that centres the
    ''' form vertically. tmaxbut reuses both.
    ''' </summary>
    Dim Hgt As Integer
    Dim topp As Integer
    ''' <summary>
    ''' Default form width and height, used when the form is shown and by the maximise toggle.
    ''' </summary>
    Dim wt As Integer = 735
    Dim Ht As Integer = 720
    ''' <summary>
    ''' Created each time the form becomes visible and disposed when it is hidden, so the preview
    ''' never holds an older document.
    ''' </summary>
    Private HMTLRendererObj As WebBrowser = Nothing
    ''' <summary>
    ''' Set only through attachLHeadFile. When True, both send paths rewrite the letterhead folder
    ''' in the HTML to "cid:" and add the letterhead file to the attachments.
    ''' </summary>
    Dim AttachLetterHeadBeforeSend As Boolean = False

    Public Enum EmailModError As Integer
        None
        InitializationFailed
        OtherError
    End Enum

    ''' <summary>
    ''' Contact record with fixed-length string fields. tostring returns only name0, so a record
    ''' shows as its name wherever it is listed.
    ''' </summary>
    Public Structure contactrec
        <VBFixedString(5)> Dim number0 As String
        <VBFixedString(30)> Dim name0 As String
        <VBFixedString(50)> Dim email0 As String
        <VBFixedString(2)> Dim UserNum0 As String
        Public Overrides Function tostring() As String
            Return name0
        End Function
    End Structure
    ''' <summary>
    ''' Filled by getcontacts from index 1. Slots 1 to 3 hold the command entries, so index 0 is
    ''' never used.
    ''' </summary>
    Public Wcontactaray0() As contactrec
    Public Host As String
    Public From As String
    Public [To] As String
    Public Subject As String
    Public Message As String
    Public HTMLMessage As String
    ''' <summary>
    ''' Kept in step with Attachlst: each add or remove resizes this array to the list count and
    ''' copies the items into it.
    ''' </summary>
    Public Attachments() As String

    Private Sub EmailForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty setting is treated as "1", so Windows contact files are listed by default.
        If Trim(pinSetup0.GetContacts0) = "" Then pinSetup0.GetContacts0 = "1"
        DropLabel.Visible = True
    End Sub

    Private Sub EmailForm_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.VisibleChanged


        Me.Text = CurDir() & "\ Invoices - " & bizName

        ' On hide, the browser is removed and disposed, and the field is cleared so the next show
        ' builds a new one.
        If Me.Visible = False Then
            If HMTLRendererObj IsNot Nothing Then
                Me.Controls.Remove(HMTLRendererObj)
                HMTLRendererObj.Dispose()
                HMTLRendererObj = Nothing
            End If
        Else

            Me.Height = 615
            Me.Width = 731
            ' Reloads the company setup record so the read-receipt and copy checkboxes match the
            ' saved flags.
            loadone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
            If Val(CompSetup0.mailReadReceipt0) = 0 Then
                ReadreceiptCk.Checked = False
            Else
                ReadreceiptCk.Checked = True
            End If
            If Val(CompSetup0.copyemail0) = 0 Then
                copyCk.Checked = False
            Else
                copyCk.Checked = True
            End If
            Me.SetTopLevel(True)
            FromTxt.Text = From
            ToTxt.Text = [To]
            HostnameTxt.Text = Host
            SubjectTxt.Text = Subject
            MessageTxt.Text = Message

            ' Navigation, drops, the context menu and shortcuts are all disabled, so the browser
            ' only displays HTMLMessage.
            HMTLRendererObj = New WebBrowser
            HMTLRendererObj.AllowNavigation = False
            HMTLRendererObj.AllowWebBrowserDrop = False
            HMTLRendererObj.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            HMTLRendererObj.IsWebBrowserContextMenuEnabled = False
            HMTLRendererObj.Location = New Point(10, 230)
            HMTLRendererObj.Name = "HMTLRendererObj"
            HMTLRendererObj.ScriptErrorsSuppressed = True
            HMTLRendererObj.Size = New Size(700, 300)
            HMTLRendererObj.TabIndex = 19
            HMTLRendererObj.WebBrowserShortcutsEnabled = False
            HMTLRendererObj.DocumentText = HTMLMessage
            Me.Controls.Add(HMTLRendererObj)

            ' The list is rebuilt from Attachments on every show, so the array is the source of
            ' truth between shows.
            Attachlst.Items.Clear()
            If Attachments IsNot Nothing Then
                Attachlst.Items.AddRange(Attachments)
            End If

            ' With no HTML, the text box grows down to the browser's bottom edge (230 + 300 = 530)
            ' and covers the preview. With HTML, it shrinks to 81 pixels and the preview shows
            ' below it.
            If Trim(HTMLMessage) = "" Then
                MessageTxt.Height = (HMTLRendererObj.Top - MessageTxt.Top) + HMTLRendererObj.Height
                MessageTxt.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            Else
                MessageTxt.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                MessageTxt.Height = 81
            End If
            MessageTxt.Refresh()


            ' Example: a working height of 1040 gives topp = (1040 - 720) / 2 = 160. Any height
            ' under 780 pins the form to top 5 instead.
            Hgt = Screen.FromControl(Me).WorkingArea.Size.Height
            topp = CInt((Hgt - Ht) / 2)
            If Hgt < 780 Then topp = 5

            ' If either pin setting is "1", the form opens at nearly the full working height
            ' rather than the default 720.
            If pinSetup0.Maxheight0 = "1" Or pinSetup0.MaxList0 = "1" Then
                Me.Top = 5
                Me.Height = Hgt - 20
                Me.Width = wt
            Else
                Me.Top = topp
                Me.Height = Ht
                Me.Width = wt

            End If

            Me.Cursor = Cursors.WaitCursor
            ' The contact list is rebuilt on every show, so contact or user edits made elsewhere
            ' appear here.
            getcontacts()
            Me.BringToFront()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Starts Outlook through COM and splits SendTo at its first comma: the first address goes to
    ''' To and the rest go to BCC, separated by "; ". For example, "a@x,b@y,c@z" gives To "a@x" and
    ''' BCC "b@y; c@z". A comma at position 0 is not split. eSentOkTag is 0 until Outlook has
    ''' loaded.
    ''' </summary>
    Public Function SendOutlookEmail(ByVal TextMessage As String, ByVal HTMLMessage As String, ByVal SendTo As String, ByVal Subject As String, ByVal ParamArray FileAttachments() As String) As EmailModError

        Dim SendBCC As String
        Dim bCouldnNotLoadOutlook As Boolean = False
        Dim oApp As Object = Nothing

        eSentOkTag = 0

        Dim sndtoAd As String
        Try
            ' The COM class is created from this GUID and cast to Outlook.Application. Any failure
            ' shows a message and returns InitializationFailed.
            Dim clsidOutlook As New Guid("0006F03A-0000-0000-C000-000000000046")

            oApp = CType(Activator.CreateInstance(System.Runtime.InteropServices.Marshal.GetTypeFromCLSID(clsidOutlook)), Outlook.Application)
        Catch
            I = MsgBox("No Outlook found", MsgBoxStyle.OkOnly)
            bCouldnNotLoadOutlook = True

        End Try

        If bCouldnNotLoadOutlook Then Return EmailModError.InitializationFailed

        SendBCC = ""
        sndtoAd = ""
        I = SendTo.IndexOf(",")

        If I > 0 Then
            sndtoAd = SendTo.Substring(0, I)
            SendBCC = Trim(SendTo.Substring(I + 1))
            SendBCC = Replace(SendBCC, ",", "; ")
        Else
            sndtoAd = SendTo
        End If

        eSentOkTag = 1
        Return DoSendOutlookEmail(oApp, TextMessage, HTMLMessage, sndtoAd, SendBCC, Subject, FileAttachments)

    End Function

    ''' <summary>
    ''' Uses NetPath as it stands, otherwise the current directory with a trailing backslash.
    ''' Callers join the file name straight on, so NetPath must already end with a separator.
    ''' </summary>
    Private Function GetLetterHeadPath() As String

        Dim LetterHeadPath As String
        If NetPath = "" Then
            LetterHeadPath = CurDir() & "\"
        Else
            LetterHeadPath = NetPath
        End If

        Return LetterHeadPath

    End Function

    ''' <summary>
    ''' As a side effect, writes the letterhead picture settings into HEAD0(0). If the per-computer
    ''' lheadpic jpg exists, it is used at 650x165. Otherwise white.jpg is used at 360x10, and its
    ''' existence is not checked.
    ''' </summary>
    Private Function GetLetterHeadFileName(ByVal LetterHeadPath As String) As String

        Dim LetterHeadFileName As String

        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"

        If File.Exists(LetterHeadPath & Trim(HEAD0(0).textdata0)) Then
        Else
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360"
            HEAD0(0).height0 = "10"
        End If
        LetterHeadFileName = Trim(HEAD0(0).textdata0)

        Return LetterHeadFileName

    End Function

    ''' <summary>
    ''' Logs on to MAPI, builds the HTML body, attaches the files, saves the item and then displays
    ''' it. The user sends the message from the Outlook window; this method never sends it.
    ''' </summary>
    Private Function DoSendOutlookEmail(ByVal oApp As Object, ByVal TextMessage As String, ByVal HTMLMessage As String, ByVal SendTo As String, ByVal bcc As String, ByVal Subject As String, ByVal ParamArray FileAttachments() As String) As EmailModError


        Dim bCouldNotLoadMAPI As Boolean = False

        Dim oFolder As Outlook.MAPIFolder
        Dim oSFolder As Outlook.MAPIFolder
        Dim oNS As Outlook._NameSpace
        Dim oMsg As Outlook._MailItem
        Dim oAtts As Outlook.Attachments
        Dim sTempMsg As String
        Dim LetterHeadName As String
        Dim LetterHeadPath As String
        Dim oMapiErr As System.Exception
        Dim saFiles() As String
        Dim L As Integer

        oNS = oApp.GetNamespace("MAPI")

        Try
            ' Logon arguments: no profile, no password, show the profile dialog, new session. A
            ' failure returns OtherError before any message is created.
            oNS.Logon(Nothing, Nothing, True, True)
        Catch oMapiErr
            bCouldNotLoadMAPI = True

        End Try
        If bCouldNotLoadMAPI Then Return EmailModError.OtherError

        saFiles = FileAttachments

        sTempMsg = ""

        ' Each CR becomes " <BR> " and LF characters are kept. For example, "Hi" CR LF "Bye"
        ' becomes "Hi <BR> " LF "Bye".
        For I = 1 To Len(TextMessage)
            If Mid(TextMessage, I, 1) = Chr(13) Then
                sTempMsg = sTempMsg & " <BR> "
            Else
                sTempMsg = sTempMsg & Mid(TextMessage, I, 1)
            End If
        Next

        ' An empty HTML part becomes just the closing tag, so the result is "<html><font
        ' size="3">" + text + " </html>". A non-empty HTML part is appended after the text as it
        ' is.
        If Trim(HTMLMessage) = "" Then HTMLMessage = " </html>"

        HTMLMessage = "<html><font  size=""3"">" & sTempMsg & HTMLMessage

        LetterHeadPath = GetLetterHeadPath()
        LetterHeadName = GetLetterHeadFileName(LetterHeadPath)
        ' Rewrites the letterhead folder to "cid:", so an image source of folder + file name
        ' becomes "cid:" + file name.
        If AttachLetterHeadBeforeSend Then
            HTMLMessage = HTMLMessage.Replace(LetterHeadPath, "cid:")
        End If

        ' The letterhead is always added last. Two caller files give a three-element array with
        ' the letterhead at index 2, built as a new array so the caller's array is left unchanged.
        If AttachLetterHeadBeforeSend Then
            If FileAttachments Is Nothing Then
                'So there is no attachments yet.
                ReDim saFiles(0)
                saFiles(0) = LetterHeadPath & LetterHeadName
            Else
                I = FileAttachments.Length
                Dim saInter() As String
                ReDim saInter(I)
                For J = 0 To I - 1
                    saInter(J) = FileAttachments(J)
                Next J
                saInter(I) = LetterHeadPath & LetterHeadName
                saFiles = saInter
            End If
        End If

        oFolder = oNS.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderOutbox)
        ' Messages sent from this item are filed in the default Sent Items folder.
        oSFolder = oNS.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderSentMail)

        oMsg = oApp.CreateItem(Outlook.OlItemType.olMailItem)

        oAtts = oMsg.Attachments

        Try
            ' Rub is set to a label for the step about to run, before each step that can fail.
            Rub = " Send [To] Email Address "
            oMsg.To = SendTo
            If Trim(bcc) <> "" Then
                Rub = " Send [bcc] Email Address "
                oMsg.BCC = bcc
            End If
            oMsg.Subject = Subject

            If saFiles IsNot Nothing Then
                For L = 0 To saFiles.Length - 1
                    oAtts.Add(saFiles(L))
                Next
            End If

            ' The item is closed with save first, then the HTML body is set and the item is saved
            ' again before display.
            oMsg.Close(Outlook.OlInspectorClose.olSave)

            oMsg.HTMLBody = HTMLMessage


            oMsg.Save()

            oMsg.SaveSentMessageFolder = oSFolder

            ' Display opens the message for the user. Logoff then ends the session this method
            ' started.
            oMsg.Display()

            oNS.Logoff()

        Catch oMapiErr
            bCouldNotLoadMAPI = True

        End Try

        If bCouldNotLoadMAPI Then Return EmailModError.OtherError

        oAtts = Nothing
        oMsg = Nothing
        oFolder = Nothing
        oNS = Nothing
        oApp = Nothing
        Return EmailModError.None

    End Function

    ''' <summary>
    ''' Runs when an SmtpClient.SendAsync call completes. On error it shows the exception text, and
    ''' redone becomes 1 if the user presses OK or 0 on Cancel. mailSent is set True whether or not
    ''' the send failed, so code that polls it only learns that the send finished.
    ''' </summary>
    Private Shared Sub SendCompletedCallback(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)

        ' Get the unique identifier for this asynchronous operation.
        Dim token As String = CStr(e.UserState)

        ' The token is empty for sends started by SendSMTPEmail, because they pass Nothing as the
        ' user state.
        If (e.Error IsNot Nothing) Then
            redone = 1
            If MsgBox("1-" & token & e.Error.ToString & vbCr & vbCr _
                                 & "PLEASE WAIT TILL BUFFER EMPTIES OR CHECK WEB CONNECTION" & vbCr & "PRESS OK TO RESEND", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel) = vbCancel Then
                redone = 0
            End If


        End If

        mailSent = True

    End Sub

    ''' <summary>
    ''' Builds a MailMessage and queues it with SendAsync. Returning None means only that the
    ''' message was queued; the delivery result arrives later through SendCompletedCallback. SendTo
    ''' becomes a single MailAddress, and BCC comes from its own parameter instead of being split
    ''' out of SendTo.
    ''' </summary>
    Public Function SendSMTPEmail(ByVal HostSMTP As String, ByVal textMessage As String, ByVal HTMLMessage As String, ByVal SendFrom As String, ByVal SendTo As String, ByVal BccAddress As String, ByVal Subject As String, ByVal ParamArray FileAttachments() As String) As EmailModError

        Dim bCouldNotSendEmail As Boolean = False
        Dim SmtpServer As New SmtpClient(HostSMTP)
        Dim eachAttach As Integer
        Dim hmtlView As AlternateView
        Dim objAttachmentsfil As FileInfo
        Dim LetterHeadName As String

        Dim LetterHeadPath As String
        Dim linkedLogo As LinkedResource
        Dim txtbodymsg As String
        Dim txtmsg As String
        Dim mail As MailMessage = Nothing
        Dim Lheadattach As List(Of String)
        Dim objAttachments As String
        Dim objFileAttachments() As String


        Try
            Rub = " SMTP Address (EG.. mail.bigpond.com.au )"
            ' Stored credentials are used only when a user name is set, and SSL is turned on only
            ' in that case. With no user name, the default Windows credentials are used.
            If Trim(pinSetup0.smtpUser0) <> "" Then
                SmtpServer.Credentials = New System.Net.NetworkCredential(Trim(pinSetup0.smtpUser0), Trim(pinSetup0.smtpPassword0))
                If pinSetup0.SSL0 = "1" Then
                    SmtpServer.EnableSsl = True
                End If
            Else
                SmtpServer.UseDefaultCredentials = True
            End If

            mail = New MailMessage()


            '############### Setting up the e-mail message ####################
            mail.Priority = System.Net.Mail.MailPriority.Normal


            Rub = " [From] Email Address (Your email address)"
            mail.From = New MailAddress(SendFrom)
            Rub = " Send [To] Email Address "
            mail.To.Add(New MailAddress(SendTo))
            Rub = " Send [bcc] Email Address "
            If Trim(BccAddress) <> "" Then mail.Bcc.Add(BccAddress)

            Rub = "Disposition-Notification Error "
            ' Read-receipt header is added only when the checkbox is ticked and the subject does
            ' not start with "(COPY)".
            If ReadreceiptCk.Checked = True And Mid(Subject, 1, 6) <> "(COPY)" Then
                mail.Headers.Add("Disposition-Notification-To", SendFrom)
            End If

            Rub = " Subject Error "
            mail.Subject = Subject


            txtmsg = ""
            '############## Body #################################
            For I = 1 To Len(textMessage)
                If Mid(textMessage, I, 1) = Chr(13) Then
                    txtmsg = txtmsg & " <BR> "
                Else
                    txtmsg = txtmsg & Mid(textMessage, I, 1)
                End If
            Next

            If Trim(HTMLMessage) = "" Then HTMLMessage = " </html>"

            HTMLMessage = "<html><font  size=""3"">" & txtmsg & HTMLMessage

            Rub = " Error in letter head or cid: input "

            LetterHeadPath = GetLetterHeadPath()
            LetterHeadName = GetLetterHeadFileName(LetterHeadPath)
            If AttachLetterHeadBeforeSend Then
                HTMLMessage = HTMLMessage.Replace(LetterHeadPath, "cid:")
            End If

            Rub = " Body Error "
            txtbodymsg = HTMLMessage
            mail.IsBodyHtml = True
            hmtlView = AlternateView.CreateAlternateViewFromString(txtbodymsg, Nothing, "text/html")

            Rub = " File Attachments Error "
            objFileAttachments = FileAttachments
            If AttachLetterHeadBeforeSend Then
                If FileAttachments Is Nothing Then
                    'So there is no attachments yet.
                    ReDim objFileAttachments(0)
                    objFileAttachments(0) = LetterHeadPath & LetterHeadName
                Else
                    I = FileAttachments.Length
                    Dim saInter() As String
                    ReDim saInter(I)
                    For J = 0 To I - 1
                        saInter(J) = FileAttachments(J)
                    Next J
                    saInter(I) = LetterHeadPath & LetterHeadName
                    objFileAttachments = saInter
                End If
            End If

            ' The letterhead jpg for this computer is embedded inline, with its file name as
            ' ContentId to match the "cid:" rewrite above. Every other file has its LinkedResource
            ' disposed and is added as an ordinary attachment. This includes the white.jpg
            ' fallback.
            Lheadattach = New List(Of String)
            If objFileAttachments IsNot Nothing Then
                For eachAttach = 0 To objFileAttachments.Length - 1
                    linkedLogo = New LinkedResource(objFileAttachments(eachAttach))
                    objAttachmentsfil = New IO.FileInfo(objFileAttachments(eachAttach))
                    If objAttachmentsfil.Name <> "lheadpic-" & computer & ".jpg" Then
                        linkedLogo.Dispose()
                        Lheadattach.Add(objFileAttachments(eachAttach))
                    Else
                        'Add letter head as a image to be displayed in letter 
                        linkedLogo.ContentId = (objAttachmentsfil.Name)
                        linkedLogo.ContentType.Name = objAttachmentsfil.Name
                        hmtlView.LinkedResources.Add(linkedLogo)
                    End If

                Next
            End If

            For Each objAttachments In Lheadattach
                mail.Attachments.Add(New Attachment(objAttachments))
            Next

            mail.AlternateViews.Add(hmtlView)


            ' Two completion handlers are attached. The second disposes the message and the client
            ' only after the send finishes, because both must stay alive while SendAsync is
            ' running.
            AddHandler SmtpServer.SendCompleted, AddressOf SendCompletedCallback
            AddHandler SmtpServer.SendCompleted, Sub(s As Object, ev As AsyncCompletedEventArgs)
                                                     mail.Dispose()
                                                     CType(s, SmtpClient).Dispose()
                                                 End Sub

            bCouldNotSendEmail = False
            ' mailSent is cleared before queuing; SendCompletedCallback sets it True again.
            mailSent = False

            Rub = " EMail came back "
            If Val(pinSetup0.port0) > 0 Then SmtpServer.Port = CInt(Val(pinSetup0.port0))
            SmtpServer.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network
            SmtpServer.SendAsync(mail, Nothing)

        Catch
            ' Any exception before SendAsync means no completion event will fire, so the message
            ' and client are disposed here instead.
            bCouldNotSendEmail = True
            If mail IsNot Nothing Then mail.Dispose()
            SmtpServer.Dispose()
        End Try

        If bCouldNotSendEmail Then Return EmailModError.OtherError

        SmtpServer = Nothing
        Return EmailModError.None

    End Function

    ''' <summary>
    ''' Spell-checks the subject, and the body too unless the subject check was cancelled. With the
    ''' letterhead option, Message becomes the letterhead HTML and the letterhead flag is set. The
    ''' edited fields are copied back to the public fields, and DialogResult OK closes the form for
    ''' the caller. Attachments is already up to date.
    ''' </summary>
    Private Sub SendMessageBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendMessageBut.Click

        SubjectTxt.Text = InvTopForm.C1Spell1.CheckString(SubjectTxt.Text, 1)
        If Not InvTopForm.C1Spell1.CancelSpelling Then
            MessageTxt.Text = InvTopForm.C1Spell1.CheckString(MessageTxt.Text, 1)
        End If
        If lheadCk.Visible And lheadCk.Checked Then
            Message = letterheadhtml()
            attachLHeadFile = True
        Else
            Message = MessageTxt.Text
        End If
        Host = HostnameTxt.Text
        From = FromTxt.Text
        [To] = ToTxt.Text
        Subject = SubjectTxt.Text

        InvTopForm.Label156.Text = "Sending Email "
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub AttachBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttachBut.Click
        ' The current directory is saved here and restored after the dialog, since browsing can
        ' change it and other code builds paths from CurDir.
        Dim filnam As String = CurDir()
        If OpenFileDlg.ShowDialog() = DialogResult.OK Then
            Attachlst.Items.AddRange(OpenFileDlg.FileNames)
            Array.Resize(Attachments, Attachlst.Items.Count)
            Attachlst.Items.CopyTo(Attachments, 0)
        End If
        ChDir(filnam)
        DropLabel.Visible = False
    End Sub

    Private Sub Cancelbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancelbut.Click
        InvTopForm.Label156.Text = "Email Cancelled"
        ' The shared K equal to 7 marks a bulk PDF run, so the user is warned that the tagged
        ' invoices are not reset.
        If K = 7 Then
            MsgBox("Bulk PDF send has been Cancelled! You will need to un-tag Invoices as email manually")
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Saves the host and sender address into the setup record with one trailing space, then opens
    ''' the credentials panel filled from the same record.
    ''' </summary>
    Private Sub SaveSettingsbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingsbut.Click
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        pinSetup0.EmailSMTP0 = Trim(HostnameTxt.Text) & " "
        pinSetup0.EmailAdd0 = Trim(FromTxt.Text) & " "

        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)

        UserNameBox.Text = Trim(pinSetup0.smtpUser0)
        PassWordBox.Text = Trim(pinSetup0.smtpPassword0)
        portBox.Text = Trim(pinSetup0.port0)

        If pinSetup0.SSL0 = "1" Then
            sslCk.Checked = True
        Else
            sslCk.Checked = False
        End If

        savePanel.Visible = True
        UserNameBox.Select()
    End Sub

    Private Sub outlookbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles outlookbut.Click
        Me.Cursor = Cursors.WaitCursor

        If lheadCk.Visible And lheadCk.Checked Then
            Message = letterheadhtml()
            attachLHeadFile = True
        Else
            Message = MessageTxt.Text
        End If

        ' "<BR>" is appended so the HTML part starts on a new line after the text.
        Dim sendResult As EmailModError = SendOutlookEmail(Trim(Message) & "<BR>", HTMLMessage, ToTxt.Text, SubjectTxt.Text, Attachments)
        If sendResult <> EmailModError.None Then
            ' InitializationFailed has already shown its own message, so only OtherError adds one
            ' here.
            If sendResult = EmailModError.OtherError Then MsgBox("Outlook could not create the email")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Ignore tells the caller that Outlook took the message, as opposed to OK (send via SMTP)
        ' or Cancel.
        DialogResult = Windows.Forms.DialogResult.Ignore
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub delbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delbut.Click
        Dim N As Integer = Attachlst.SelectedIndex
        If N > -1 Then
            Attachlst.Items.RemoveAt(N)
            Array.Resize(Attachments, Attachlst.Items.Count)
            Attachlst.Items.CopyTo(Attachments, 0)
        End If

    End Sub

    ''' <summary>
    ''' Resizes the text box by the same rule as VisibleChanged: it fills down to the browser's
    ''' bottom when there is no HTML, otherwise it is 81 pixels high.
    ''' </summary>
    Private Sub HMTLRendererObj_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Trim(HTMLMessage) = "" Then
            MessageTxt.Height = (HMTLRendererObj.Top - MessageTxt.Top) + HMTLRendererObj.Height
        Else
            MessageTxt.Height = 81
        End If
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        Cancelbut_Click(sender, e)
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' If the form is below its default size or taller than 720 + 5, it returns to the default
        ' size. Otherwise it grows to the working height minus 20, but never below 720. For
        ' example, a working height of 700 gives 680, so the height stays 720.
        If Me.Height < Ht - 2 Or Me.Width < wt - 2 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        ElseIf Me.Height > Ht + 5 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        Else
            Me.Top = 5
            If Hgt - 20 < Ht Then Me.Height = Ht Else Me.Height = Hgt - 20
            Me.Width = wt
        End If

    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("email.htm")
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub HostnameTxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendMessageBut.Enter, Cancelbut.Enter, FromTxt.Enter, SaveSettingsbut.Enter, HostnameTxt.Enter, Attachlst.Enter, AttachBut.Enter, delbut.Enter, outlookbut.Enter, helpBut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, docbut.Enter, docbut.MouseEnter
        ' Shows the control's Tag as help text. sender is late-bound, so any control without a Tag
        ' gives an empty box.
        helpbox.Text = sender.tag
    End Sub

    Private Sub HostnameTxt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendMessageBut.MouseEnter, Cancelbut.MouseEnter, SubjectTxt.MouseEnter, ToTxt.MouseEnter, FromTxt.MouseEnter, MessageTxt.MouseEnter, SaveSettingsbut.MouseEnter, HostnameTxt.MouseEnter, Attachlst.MouseEnter, AttachBut.MouseEnter, delbut.MouseEnter, outlookbut.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, lheadCk.MouseEnter, PassWordBox.MouseEnter, UserNameBox.MouseEnter, credOkBut.MouseEnter, ReadreceiptCk.MouseEnter, defaultbut.MouseEnter, portBox.MouseEnter, sslCk.MouseEnter, copyCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Dropped files are added as separate items. Dropped text is trimmed and added as one item,
    ''' and Attachments is synced from the list afterwards.
    ''' </summary>
    Private Sub Attachlst_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Attachlst.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim files() As String = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
            Attachlst.Items.AddRange(files)
            Array.Resize(Attachments, Attachlst.Items.Count)
            Attachlst.Items.CopyTo(Attachments, 0)
        Else
            ' Extract the data from the DataObject-Container into a string list
            Dim FilesList As String = CStr(e.Data.GetData(DataFormats.Text))
            Attachlst.Items.Add(FilesList.Trim)
            Array.Resize(Attachments, Attachlst.Items.Count)
            Attachlst.Items.CopyTo(Attachments, 0)
        End If
        DropLabel.Visible = False
    End Sub

    Private Sub Attachlst_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Attachlst.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub


    Private Sub HostnameTxt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SubjectTxt.KeyDown, ToTxt.KeyDown, HostnameTxt.KeyDown, FromTxt.KeyDown
        ' Enter or Down moves focus forward and Up moves it back. Suppressing the key stops the
        ' text box from beeping or acting on it.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True

        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True

    End Sub

    Private Sub SubjectTxt_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubjectTxt.Enter
        InvTopForm.C1Spell1.CheckTyping(SubjectTxt)
    End Sub

    Private Sub MessageTxt_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessageTxt.Enter
        InvTopForm.C1Spell1.CheckTyping(MessageTxt)
    End Sub

    Private Sub EmailForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape runs the cancel path and F1 opens help. A dummy sender is passed because neither
        ' handler uses it.
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True : Exit Sub
    End Sub
    Public WriteOnly Property attachLHeadFile() As Boolean
        Set(ByVal value As Boolean)
            AttachLetterHeadBeforeSend = value
        End Set
    End Property

    ''' <summary>
    ''' Values are padded to the fixed widths of the record (40, 20 and 4). The port goes through
    ''' Val, so "587abc" is stored as "587" and text with no number as "0".
    ''' </summary>
    Private Sub credok_Click(sender As Object, e As System.EventArgs) Handles credOkBut.Click
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        pinSetup0.smtpUser0 = Trim(UserNameBox.Text).PadRight(40)
        pinSetup0.smtpPassword0 = Trim(PassWordBox.Text).PadRight(20)
        pinSetup0.port0 = Val(portBox.Text).ToString().PadRight(4)
        If sslCk.Checked = True Then
            pinSetup0.SSL0 = "1"
        Else
            pinSetup0.SSL0 = "0"
        End If

        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)

        MessageTxt.Select()
        savePanel.Visible = False
    End Sub

    Private Sub ReadreceiptCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadreceiptCk.Click
        ' The checkbox state is written to the setup file at once, so the choice applies the next
        ' time the form is shown.
        loadone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        If ReadreceiptCk.Checked = True Then
            CompSetup0.mailReadReceipt0 = "1"
        Else
            CompSetup0.mailReadReceipt0 = "0"
        End If

        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub copyCk_Click(sender As Object, e As EventArgs) Handles copyCk.Click
        loadone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        If copyCk.Checked = True Then
            CompSetup0.copyemail0 = "1"
        Else
            CompSetup0.copyemail0 = "0"
        End If

        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub ToTxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToTxt.Click, ToTxt.Enter
        ToTxt.SelectAll()
    End Sub

    ''' <summary>
    ''' Rebuilds the To combo and Wcontactaray0 together. It adds three command entries, up to five
    ''' contacts for the current customer, users 1 to 50 that have an email, and, when GetContacts0
    ''' is "1", one entry per .contact file. Each combo item ends with its array index. The array
    ''' size 58 covers 3 commands + 5 customer + 50 users, plus one slot per contacts-folder file
    ''' when those are listed.
    ''' </summary>
    Private Sub getcontacts()
        Dim sContactName As String = ""
        Dim Searchmail As String = ""

        Dim contactnmtext As String
        Dim contactsDir As DirectoryInfo


        Dim I As Integer
        toBoxcombo.Items.Clear()
        Me.Cursor = Cursors.WaitCursor

        Dim filesinfo() As System.IO.FileInfo

        Dim k As Integer
        Dim K0 As Integer
        Dim K1 As Integer
        Dim mydocs As String
        Try
            mydocs = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Catch
            mydocs = "c:\users\all users\"
        End Try

        ' Drops the last folder from the Documents path and appends "\contacts". For example,
        ' C:\Users\Name\Documents becomes C:\Users\Name\contacts.
        mydocs = mydocs.Remove(mydocs.LastIndexOf("\"))
        mydocs = mydocs & "\contacts"
        contactsPath = mydocs
        contactsDir = New DirectoryInfo(mydocs)
        contactcount = 0
        Dim contactnm As String = ""
        If contactsDir.Exists Then
            filesinfo = contactsDir.GetFiles
            contactcount = filesinfo.Length
        End If
        If pinSetup0.GetContacts0 = "1" Then
            ReDim Wcontactaray0(contactcount + 58)
        Else
            ReDim Wcontactaray0(58)
        End If

        LOADFile(memoPath & "UserName6.fil", 0, 4, Userln)

        ' Combo items for the commands end in "   1" to "   3". The selection handler reads the
        ' last four characters, so this padding carries the index.
        Wcontactaray0(1).email0 = "info@garronex.example"
        toBoxcombo.Items.Add("* GARRONEX * - info@garronex.example" & Space(30) & "   1")
        Wcontactaray0(2).email0 = "info@garronex.example"
        Wcontactaray0(2).email0 = "Contacts"
        If pinSetup0.GetContacts0 = "1" Then
            toBoxcombo.Items.Add("* Don't List Windows Email Contacts * " & Space(30) & "   2")
        Else
            toBoxcombo.Items.Add("* List Windows User Email Contacts * " & Space(30) & "   2")
        End If

        Wcontactaray0(3).email0 = "info@garronex.example"
        toBoxcombo.Items.Add("* ReFresh List to show Changes * " & Space(30) & "   3")

        contactendi = 3
        ' Customer contacts are loaded only when the customer number is above 1. An email counts
        ' only if "@" appears after its first character. UserNum0 "*" marks these entries, and
        ' editUserBut refuses to edit them.
        If Val(custrec0.custnum0) > 1 Then
            ReDim contactaray0.cLine0(4)
            loadone("ANamecont.bw1", 0, CInt(Val(custrec0.custnum0)), 13, 750)
            For K1 = 0 To 4
                If InStr(contactaray0.cLine0(K1).cemail0, "@") > 1 Then
                    contactendi = contactendi + 1
                    Wcontactaray0(contactendi).number0 = Format(contactendi, "0000")
                    Wcontactaray0(contactendi).email0 = Trim(contactaray0.cLine0(K1).cemail0)
                    Wcontactaray0(contactendi).name0 = Trim(contactaray0.cLine0(K1).contactname0)
                    Wcontactaray0(contactendi).UserNum0 = "*"
                    toBoxcombo.Items.Add("*" & (K1 + 1).ToString & " " & UCase(Trim(contactaray0.cLine0(K1).contactname0)) & " - " & Trim(contactaray0.cLine0(K1).cemail0) & Space(50) & Format(contactendi, "###0"))
                End If
            Next

        End If

        For I = 1 To 50

            ' UserNum0 keeps the user record number, so editUserBut can reload and save that exact
            ' record.
            If User0(I).userEmail0.Contains("@") Then
                contactendi = contactendi + 1
                Wcontactaray0(contactendi).number0 = Format(contactendi, "0000")
                Wcontactaray0(contactendi).name0 = Trim(User0(I).username0)
                Wcontactaray0(contactendi).email0 = Trim(User0(I).userEmail0)
                Wcontactaray0(contactendi).UserNum0 = User0(I).userNum0
                toBoxcombo.Items.Add(UCase(User0(I).username0.Trim) & " - " & Trim(User0(I).userEmail0) & Space(50) & Format(contactendi, "###0"))
            End If
        Next

        If contactsDir.Exists Then

            If pinSetup0.GetContacts0 = "1" Then
                If contactcount > 0 Then

                    For I = 0 To contactcount - 1

                        contactnmtext = Path.Combine(mydocs, filesinfo(I).Name)

                        ' Only files with the extension "contact" are read, matched in any case.
                        ' The whole file is uppercased, so names and addresses are listed in
                        ' capitals.
                        If UCase(contactnmtext.Substring(contactnmtext.LastIndexOf(".") + 1)) = "CONTACT" Then

                            contactnm = UCase(My.Computer.FileSystem.ReadAllText(contactnmtext))

                            Searchmail = ""
                            If contactnm.Contains("@") Then

                                ' Walks the email address elements and keeps the first one
                                ' containing "PREFERRED". If none qualifies, the scan runs out,
                                ' Searchmail ends empty and k is reset to 0.
                                While True

                                    k = contactnm.IndexOf("<C:EMAILADDRESS C:ELEMENTID", k)
                                    If k < 0 Then
                                        k = 0
                                        Searchmail = ""
                                        Exit While
                                    End If
                                    K0 = contactnm.IndexOf("</C:EMAILADDRESS>", k + 4)
                                    Searchmail = contactnm.Substring(k, K0 - k)
                                    If Searchmail.Contains("PREFERRED") Then Exit While
                                    k = K0
                                End While

                                If Searchmail <> "" Then
                                    K1 = Searchmail.IndexOf("@")

                                    k = Searchmail.Substring(0, K1).LastIndexOf(">")
                                    K0 = Searchmail.IndexOf("<", K1)
                                    Searchmail = Searchmail.Substring(k + 1, K0 - (k + 1))
                                End If
                            End If

                            ' The display name is the text after the last ">" inside the
                            ' formatted-name element.
                            k = contactnm.IndexOf("<C:FORMATTEDNAME", k)
                            K0 = contactnm.IndexOf("</C:FORMATTEDNAME>", k + 5)

                            contactnm = contactnm.Substring(k, K0 - k)
                            k = contactnm.LastIndexOf(">")

                            sContactName = contactnm.Substring(k + 1)
                            ' Only the last "&AMP;" is shortened to "&". For example "A &AMP; B"
                            ' becomes "A & B".
                            If sContactName.Contains("&AMP;") Then
                                k = sContactName.LastIndexOf("&AMP;")
                                sContactName = sContactName.Substring(0, k + 1) & sContactName.Substring(k + 5)
                            End If
                            ' Every .contact file gets an entry, even one with no preferred
                            ' address. UserNum0 "0" sends editUserBut down the file-opening path.
                            contactendi = contactendi + 1
                            Wcontactaray0(contactendi).number0 = Format(contactendi, "###0")
                            Wcontactaray0(contactendi).name0 = sContactName
                            Wcontactaray0(contactendi).email0 = Trim(Searchmail)
                            Wcontactaray0(contactendi).UserNum0 = "0"
                            toBoxcombo.Items.Add(Trim(sContactName) & " - " & Trim(Searchmail) & Space(50) & Format(contactendi, "###0"))

                        End If
                    Next
                End If

            End If
        End If


        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The last four characters of the item give the index. Entry 2 flips the saved GetContacts0
    ''' setting, and entries 2 and 3 rebuild the list and reopen it. Any other entry puts its email
    ''' in ToTxt, or appends it after a comma when appendCk is ticked. The send paths then split
    ''' that comma list.
    ''' </summary>
    Private Sub toBoxcombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles toBoxcombo.SelectedIndexChanged

        If toBoxcombo.SelectedIndex > -1 Then
            contact = CInt(Val(Microsoft.VisualBasic.Right(toBoxcombo.SelectedItem.ToString, 4)))

            If contact = 2 Then

                loadone("PinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
                If pinSetup0.GetContacts0 = "1" Then
                    pinSetup0.GetContacts0 = "0"
                Else
                    pinSetup0.GetContacts0 = "1"
                End If

                saveone("PinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)

                getcontacts()
                toBoxcombo.Refresh()
                toBoxcombo.DroppedDown = True
            ElseIf contact = 3 Then


                getcontacts()
                toBoxcombo.Refresh()
                toBoxcombo.DroppedDown = True
            Else


                If toBoxcombo.SelectedIndex = -1 Then toBoxcombo.SelectedIndex = 0

                If appendCk.Checked = True Then
                    ToTxt.Text = ToTxt.Text.Trim & "," & Wcontactaray0(contact).email0.Trim
                Else
                    ToTxt.Text = Wcontactaray0(contact).email0.Trim
                End If

            End If
        End If
    End Sub

    Private Sub editUserBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles editUserBut.Click
        Dim I As Integer
        Dim FI As FileInfo

        ' Indexes below 3 open the contacts folder and turn Windows contacts back on. Customer
        ' contacts marked "*" are rejected with a message.
        If contact < 3 Or Trim(Wcontactaray0(contact).UserNum0) = "*" Then
            Beep()
            If Trim(Wcontactaray0(contact).UserNum0) = "*" Then
                MsgBox("Customer Contacts can be changed in edit customer window only", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Else
                loadprogramNoDir(contactsPath)
                pinSetup0.GetContacts0 = "1"
            End If
            Exit Sub
        End If

        ' For a user entry, the name and email are edited through input boxes. An empty name skips
        ' the email prompt. The record is saved even when nothing changed, and the list is
        ' rebuilt.
        If Val(Wcontactaray0(contact).UserNum0) > 0 Then
            I = CInt(Val(Wcontactaray0(contact).UserNum0))

            loadNoPath(memoPath & "UserName6.fil", 0, I, 4, Userln)
            Rub = BCaseF(InputBox(" Type in Sales Person's Name in 14 characters ", "Change Sales person", User0(I).username0), 0, 0)
            If Rub <> "" Then
                User0(I).username0 = Rub
                Wcontactaray0(contact).name0 = User0(I).username0
                Rub = BCaseF(InputBox(" Type in Sales Person's Email Address in < 50 characters ", "Change Sales person Email", User0(I).userEmail0), 0, 0)
                If Rub <> "" Then User0(I).userEmail0 = Rub
                Wcontactaray0(contact).email0 = User0(I).userEmail0
            End If
            saveNoPath(memoPath & "UserName6.fil", 0, I, 4, Userln)
            getcontacts()
            toBoxcombo.Refresh()

        Else
            ' For a Windows contact, the file name is the combo text before " - ". For example,
            ' "JOHN SMITH - J@X" gives "JOHN SMITH.contact". If the dash is at index 3 or less,
            ' only a beep results.
            If Trim(toBoxcombo.Text) = "" Or toBoxcombo.Text.IndexOf("-") - 1 < 3 Then
                Beep()
            Else
                contactfilenam = contactsPath & "\" & Trim(Mid(toBoxcombo.Text, 1, toBoxcombo.Text.IndexOf("-") - 1)) & ".contact"
                FI = New FileInfo(contactfilenam)
                If FI.Exists Then
                    loadprogramNoDir(contactfilenam)
                Else

                    loadprogramNoDir(contactsPath)
                End If
                pinSetup0.GetContacts0 = "1"
            End If

        End If
    End Sub

    Private Sub editUserBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles appendCk.MouseEnter, toBoxcombo.MouseEnter, editUserBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub docbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles docbut.Click
        ' returnform 1 marks this form as the one the document manager returns to.
        docmanform.returnform = 1
        docmanform.Show()
        DropLabel.Visible = False

    End Sub

    Private Sub Attachlst_DoubleClick(sender As Object, e As EventArgs) Handles Attachlst.DoubleClick
        loadprogramNoDir(Attachlst.Text.Trim)
    End Sub

    ''' <summary>
    ''' Splits ToTxt into the first address and a "; " list for the cc field. Only the last item in
    ''' the attachment list is passed to SendDefault. When there are attachments, the documents
    ''' folder is opened so the user can drag them into the message.
    ''' </summary>
    Private Sub defaultbut_Click(sender As Object, e As System.EventArgs) Handles defaultbut.Click

        Dim sento As String
        Dim sto As String = ""
        Dim sendnam As String
        Dim objAttachments As String
        Dim sendcc As String
        Dim sendbody As String
        Dim invstat As String = ""

        sento = Trim(ToTxt.Text)
        sendnam = Trim(SubjectTxt.Text)


        sendcc = ""

        I = sento.IndexOf(",")

        If I > 0 Then
            sto = sento.Substring(0, I)
            sendcc = Trim(sento.Substring(I + 1)).Replace(",", "; ")
        Else
            sto = sento
            sendcc = ""
        End If

        sendbody = Trim(MessageTxt.Text)

        invstat = ""
        listForm.InvoiceStatus(invstat)

        objAttachments = ""

        If Attachlst.Items.Count > 0 Then
            objAttachments = Attachlst.Items(Attachlst.Items.Count - 1).ToString
            MsgBox("The Attachments will need to be dragged and dropped into the email." & vbCr & "The Folder will be opened for You.", MsgBoxStyle.Critical Or MsgBoxStyle.Question _
                                     Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, "WARNING ATTACHMENTS")

            Dim JS
            JS = Shell("explorer.exe " & NetPath & "documents\computer" & computer & "\", AppWinStyle.NormalFocus)
        End If

        SendDefault(sto, sendnam, sendbody, sendcc, objAttachments)
        DialogResult = Windows.Forms.DialogResult.Ignore
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sends the current invoice through the default mail handler. The subject holds the status,
    ''' prefix, record number and business name. The PDF path uses Val on the record number, so a
    ''' prefix "A" with number "00012" and status "INVOICE" gives "INVOICE-A12.PDF".
    ''' </summary>
    Public Sub emailDefaultDirect()
        Dim invstat As String = ""
        Dim mailtxt As String
        Dim sento As String
        Dim sendnam As String
        Dim sendcc As String = ""
        Dim sendbody As String
        Dim sto As String = ""


        listForm.InvoiceStatus(invstat)
        sento = Trim(custrec0.email0)
        sendnam = invstat & " " & IvTopRec0.IPre0 & IvTopRec0.recordnum0 & " From " & Trim(HEAD0(1).textdata0)

        sendcc = ""
        sto = ""
        I = sento.IndexOf(",")

        If I > 0 Then
            sto = sento.Substring(0, I)
            sendcc = Trim(sento.Substring(I + 1)).Replace(",", "; ")
        Else
            sto = sento
        End If


        sendbody = " TO " & Trim(IvTopRec0.first0) & " " & Trim(IvTopRec0.name0) & " ... Account No. " & IvTopRec0.Actnum0 & "... FROM " & Trim(HEAD0(1).textdata0) & " .. " & Trim(HEAD0(2).textdata0) & " .. " & Trim(HEAD0(3).textdata0)

        mailtxt = NetPath & "documents\computer" & computer & "\" & invstat & "-" & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString & ".PDF"


        MsgBox("The Attachment file " & invstat & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString & ".PDF may need to be dragged and dropped into the email." & vbCr & "The Folder will be opened for You.", MsgBoxStyle.Critical Or MsgBoxStyle.Question _
                                 Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, "WARNING ATTACHMENTS")
        Dim JS
        JS = Shell("explorer.exe " & NetPath & "documents\computer" & computer & "\", AppWinStyle.NormalFocus)

        SendDefault(sto, sendnam, sendbody, sendcc, mailtxt)
        DialogResult = Windows.Forms.DialogResult.Ignore
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Works like emailDefaultDirect, but for a statement. The subject and file name are built from
    ''' the customer record number, the date separator, the two-digit year (characters 3-4 of
    ''' dateyear0), the month and the day.
    ''' </summary>
    Public Sub emailStatDefaultDirect()
        Dim mailtxt As String
        Dim sento As String = Trim(custrec0.email0)
        Dim sendnam As String
        Dim sendcc As String
        Dim sendbody As String
        Dim sto As String


        sendnam = "STATEMENT " & custrecnum.ToString & datedash0 & Mid(dateyear0, 3, 2) & datemonth0 & dateday0 & " From " & Trim(HEAD0(1).textdata0)

        sendcc = ""
        sto = ""
        I = sento.IndexOf(",")

        If I > 0 Then
            sto = sento.Substring(0, I)
            sendcc = Trim(sento.Substring(I + 1)).Replace(",", "; ")
        Else
            sto = sento
        End If

        sendbody = " TO " & Trim(IvTopRec0.first0) & " " & Trim(IvTopRec0.name0) & " ... Account No. " & IvTopRec0.Actnum0 & "... FROM " & Trim(HEAD0(1).textdata0) & " .. " & Trim(HEAD0(2).textdata0) & " .. " & Trim(HEAD0(3).textdata0)


        mailtxt = NetPath & "documents\computer" & computer & "\STATEMENT-" & custrecnum.ToString & datedash0 & Mid(dateyear0, 3, 2) & datemonth0 & dateday0


        MsgBox("The Attachment file Statement" & custrecnum.ToString & datedash0 & Mid(dateyear0, 3, 2) & datemonth0 & dateday0 & ".PDF may need to be dragged and dropped into the email." & vbCr & "The Folder will be opened for You.", MsgBoxStyle.Critical Or MsgBoxStyle.Question _
                                 Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, "WARNING ATTACHMENTS")

        Dim JS
        JS = Shell("explorer.exe " & NetPath & "documents\computer" & computer & "\", AppWinStyle.NormalFocus)

        SendDefault(sto, sendnam, sendbody, sendcc, mailtxt)
        DialogResult = Windows.Forms.DialogResult.Ignore
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Attachlst_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Attachlst.MouseHover
        ' Hovering over the list hides the drop hint, as adding a file does.
        DropLabel.Visible = False
    End Sub
End Class
