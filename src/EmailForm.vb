' Lets the user compose and send an invoice or statement email in one of three ways: SMTP through
' System.Net.Mail, an Outlook item built through Office interop, or a mailto URI handed to the
' default mail program. Callers fill the public fields (Host, From, To, Subject, Message,
' HTMLMessage, Attachments) and show the form. On becoming visible it copies those fields into its
' text boxes, previews HTMLMessage in a WebBrowser and builds the recipient drop-down from fixed
' rows, customer contacts, users and Windows .contact files. The SMTP and Outlook paths both wrap
' the text in HTML and, when the letterhead flag is set, turn the image path into a cid: reference
' and add the image file. Settings persist through loadone/saveone read-modify-write cycles on
' per-computer setup records.
Imports System.Net
Imports System.Net.Mail
Imports System.IO

''' <summary>
''' Slot 0 of HEAD0 is rewritten by both letterheadhtml and GetLetterHeadFileName, so whichever of
''' them ran last decides the letterhead image name and size values.
''' </summary>
Public Class EmailForm
    ''' <summary>
    ''' One recipient row. Its index in Wcontactaray0 equals the number at the end of the matching
    ''' toBoxcombo item, and ToString returns only the name.
    ''' </summary>
    Public Structure contactrec
        <VBFixedString(5)> _
        Dim number0 As String
        <VBFixedString(30)> _
        Dim name0 As String
        <VBFixedString(50)> _
        Dim email0 As String
        <VBFixedString(2)> _
        Dim UserNum0 As String
        Public Overrides Function ToString() As String
            ToString = name0
        End Function
    End Structure
    ''' <summary>
    ''' Highest index used in Wcontactaray0. It is 3 after the fixed rows and grows by one for each
    ''' customer, user or Windows contact that is added.
    ''' </summary>
    Private contactendi As Integer
    ''' <summary>
    ''' Counts every file in the contacts folder, not just .contact files, so the array can be
    ''' larger than the number of rows that get filled.
    ''' </summary>
    Private contactcount As Integer
    Private contactsPath As String
    Private contactfilenam As String
    ''' <summary>
    ''' Flags for the one-time hint boxes. Only elements 1 (From box) and 2 (password box) are used,
    ''' and they reset only with a new form instance.
    ''' </summary>
    Dim tagm(2) As Integer
    ''' <summary>
    ''' Hgt is the working-area height of the current screen, and topp is the top that centres a
    ''' window Ht high. Both are set on show and reused by tmaxbut_Click.
    ''' </summary>
    Dim Hgt As Integer
    Dim topp As Integer
    ''' <summary>
    ''' wt and Ht are the normal window width and height. tmaxbut_Click treats a size within a few
    ''' pixels of them as "normal".
    ''' </summary>
    Dim wt As Integer = 735
    Dim Ht As Integer = 720
    ''' <summary>
    ''' Index 0 is never filled. Rows 1 to 3 are the fixed menu entries, and later rows are real
    ''' recipients.
    ''' </summary>
    Public Wcontactaray0() As contactrec
    ''' <summary>
    ''' Created anew each time the form is shown and disposed when it is hidden, so only one preview
    ''' control exists at a time.
    ''' </summary>
    Private HMTLRendererObj As WebBrowser = Nothing
    Private AttachLetterHeadBeforeSend As Boolean = False
    ''' <summary>
    ''' Both send buttons set this to True when the letterhead box is ticked. Nothing in this class
    ''' sets it back, so it stays on for later sends from the same form instance.
    ''' </summary>
    Public WriteOnly Property attachLHeadFile() As Boolean
        Set(value As Boolean)
            AttachLetterHeadBeforeSend = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the letterhead HTML in this order: a "From" line made of HEAD0 entries 1 to 4, a
    ''' rule, a one-row borderless table whose header cell is the letterhead image, then another
    ''' rule and the message text. The image path prefix is NetPath, or CurDir() plus a backslash
    ''' when NetPath is empty. That is the same prefix GetLetterHeadPath returns, which lets the
    ''' send routines replace it with "cid:".
    ''' </summary>
    Public Function letterheadhtml() As String
        Dim G As New HTMLProducer.HTMLMake
        ' On Error Resume Next
        G.WriteLine("From . . " & Trim(HEAD0(1).textdata0) & " . . " & Trim(HEAD0(2).textdata0) & " . . " & Trim(HEAD0(3).textdata0) & " . . " & Trim(HEAD0(4).textdata0) & " <hr>")
        G.StartTable(HTMLProducer.HTMLTableBorderStyle.None)
        G.ColumnHeaderWidths(New Integer() {100, 0})
        G.ColumnHeaderAlignments( _
                    New HTMLProducer.HTMLColumnAlignment() _
                        {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"
        ' A per-computer image keeps the 650x165 values. Otherwise execution falls through to the
        ' white.jpg fallback at 360x10. When NetPath is empty, the existence check is relative to
        ' the current directory.
        If IO.File.Exists(NetPath & Trim(HEAD0(0).textdata0)) Then
            GoTo skiplhead2
        End If
        HEAD0(0).textdata0 = "white.jpg"
        HEAD0(0).width0 = "360"
        HEAD0(0).height0 = "10"
skiplhead2:
        If NetPath = "" Then
            G.TableHeaderCaptions(New String() {G.HTMLImageLink(CurDir() & "\" & Trim(HEAD0(0).textdata0)), ""})
        Else
            G.TableHeaderCaptions(New String() {G.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If
        G.EndTable()
        ' The raw text box content follows the table. Callers pass the whole result as
        ' TextMessage, so any carriage returns it contains become <BR> tags at send time.
        G.WriteLine(" <HR> " & MessageTxt.Text)
        letterheadhtml = G.HTML
    End Function
    ''' <summary>
    ''' Inputs set by the caller before showing the form. SendMessageBut_Click writes the edited
    ''' values back into Host, From, To, Subject and Message.
    ''' </summary>
    Public HTMLMessage As String
    Public Host As String
    Public From As String
    Public [To] As String
    Public Subject As String
    Public Message As String
    ''' <summary>
    ''' Kept in step with Attachlst by the attach, delete and drop handlers. It is Nothing until the
    ''' first file is added, and a zero-length array once all items are removed.
    ''' </summary>
    Public Attachments() As String
    ''' <summary>
    ''' InitializationFailed takes the value 1 implicitly. Only SendOutlookEmail returns it, when
    ''' Outlook cannot be created.
    ''' </summary>
    Public Enum EmailModError
        None = 0
        InitializationFailed
        OtherError = 2
    End Enum
    Private Sub EmailForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A blank setting defaults to "1", so Windows contacts are listed the first time. The drop
        ' hint shows until a file is attached, dropped or the list is hovered.
        If Trim(pinSetup0.GetContacts0) = "" Then pinSetup0.GetContacts0 = "1"
        DropLabel.Visible = True
    End Sub
    ''' <summary>
    ''' Handles both hiding and showing. Hiding only disposes the preview browser, while showing
    ''' rebuilds the whole screen state from the public fields and the setup files.
    ''' </summary>
    Private Sub EmailForm_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Dim pnm As String
        Dim F As Integer
        Dim J As Integer
        Me.Text = CurDir() & "\ Invoices - " & bizName
        ' A visible form jumps past the cleanup. A hidden form removes and disposes the browser so
        ' that the next show can create a fresh one.
        If Me.Visible Then GoTo skiphgt
        If Not HMTLRendererObj Is Nothing Then
            Me.Controls.Remove(HMTLRendererObj)
            HMTLRendererObj.Dispose()
            HMTLRendererObj = Nothing
        End If
        Exit Sub
skiphgt:
        ' This fixed size is provisional; the screen-based sizing further down replaces it.
        Me.Height = 615
        Me.Width = 731
        pnm = "InvSetup" & computer & ".fil"
        F = 0
        J = 1
        ' Reloads the company setup record from InvSetup<computer>.fil. The read-receipt and copy
        ' checkboxes always reflect the saved file rather than the last session.
        loadone(pnm, F, J, 7, compsetupln)
        ' The stored values are text. Val turns a blank into 0, which means unchecked, and any
        ' non-zero number means checked.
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
        ' Navigation, drop, context menu and shortcuts are disabled, so the control only displays
        ' the DocumentText assigned from HTMLMessage.
        HMTLRendererObj = New WebBrowser()
        HMTLRendererObj.AllowNavigation = False
        HMTLRendererObj.AllowWebBrowserDrop = False
        HMTLRendererObj.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right), AnchorStyles)
        HMTLRendererObj.IsWebBrowserContextMenuEnabled = False
        HMTLRendererObj.Location = New Point(10, 230)
        HMTLRendererObj.Name = "HMTLRendererObj"
        HMTLRendererObj.ScriptErrorsSuppressed = True
        HMTLRendererObj.Size = New Size(700, 300)
        HMTLRendererObj.TabIndex = 19
        HMTLRendererObj.WebBrowserShortcutsEnabled = False
        HMTLRendererObj.DocumentText = HTMLMessage
        Me.Controls.Add(HMTLRendererObj)
        ' The list is cleared before refilling so that repeated shows do not duplicate entries.
        ' AddRange is skipped when Attachments is Nothing.
        Attachlst.Items.Clear()

        If Not Attachments Is Nothing Then Attachlst.Items.AddRange(Attachments)
        ' Without HTML the message box grows down to cover the browser area and stretches with the
        ' form. With HTML it stays 81 high above the preview.
        If Trim(HTMLMessage) = "" Then
            MessageTxt.Height = HMTLRendererObj.Top - MessageTxt.Top + HMTLRendererObj.Height
            MessageTxt.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right), AnchorStyles)
        Else
            MessageTxt.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right), AnchorStyles)
            MessageTxt.Height = 81
        End If
        MessageTxt.Refresh()

        Hgt = Screen.FromControl(Me).WorkingArea.Size.Height
        ' Example: a working height of 1040 gives (1040-720)/2 = 160. On screens under 780 high
        ' the top is pinned to 5 so the 720-high window still fits.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then topp = 5
        ' If either setup flag is "1", the window opens tall, from near the top edge down to 20
        ' pixels short of the working area.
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
        ' Rebuilt on every show so that new users, customer contacts and contact files appear
        ' without reopening the program.
        getcontacts()
        Me.BringToFront()
        Me.Cursor = Cursors.Default
    End Sub

    Public Function SendOutlookEmail(TextMessage As String, HTMLMessage As String, SendTo As String, Subject As String, ByVal ParamArray FileAttachments() As String) As EmailModError
        Dim initError As Boolean = False
        Dim oApp As Object = Nothing

        ' eSentOkTag goes to 1 only after Outlook has started. It records that Outlook was
        ' reached, not that the mail went out.
        eSentOkTag = 0
        Try
            ' Any exception while creating the Application object is reported once here. Because
            ' of that, outlookbut_Click shows no second message for InitializationFailed.
            oApp = New Microsoft.Office.Interop.Outlook.Application
        Catch
            I = MsgBox("No Outlook found")
            initError = True
        End Try
        If initError Then Return EmailModError.InitializationFailed

        Dim Sendcc As String = ""
        Dim sendto1 As String = ""
        I = SendTo.IndexOf(",")
        If I > 0 Then
            sendto1 = SendTo.Substring(0, I)
            Sendcc = Trim(SendTo.Substring(I + 1))
            Sendcc = Replace(Sendcc, ",", "; ")
        Else
            sendto1 = SendTo
        End If

        eSentOkTag = 1
        ' Sendcc is passed in the bcc position, so the recipients after the first comma are added
        ' as BCC.
        Return DoSendOutlookEmail(oApp, TextMessage, HTMLMessage, sendto1, Sendcc, Subject, FileAttachments)
    End Function
    ''' <summary>
    ''' Returns the folder prefix for the letterhead image, always with a trailing separator when
    ''' NetPath is empty. The send routines search the HTML for this exact prefix.
    ''' </summary>
    Private Function GetLetterHeadPath() As String

        If NetPath = "" Then
            GetLetterHeadPath = CurDir() & "\"
        Else
            GetLetterHeadPath = NetPath
        End If
    End Function

    ''' <summary>
    ''' Repeats the image choice made in letterheadhtml, but checks existence under the given prefix
    ''' and returns only the trimmed file name. It also rewrites the name and size in HEAD0 slot 0.
    ''' </summary>
    Private Function GetLetterHeadFileName(LetterHeadPath As String) As String
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"
        If File.Exists(LetterHeadPath & Trim(HEAD0(0).textdata0)) Then
            GetLetterHeadFileName = Trim(HEAD0(0).textdata0)
        Else
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360"
            HEAD0(0).height0 = "10"
            GetLetterHeadFileName = Trim(HEAD0(0).textdata0)
        End If

    End Function

    ''' <summary>
    ''' Logs on to MAPI, builds the HTML body and attachment list, fills a new mail item and opens
    ''' it for the user. Any failure in logon or item setup returns OtherError.
    ''' </summary>
    Private Function DoSendOutlookEmail(oApp As Object, TextMessage As String, HTMLMessage As String, SendTo As String, bcc As String, Subject As String, ByVal ParamArray FileAttachments() As String) As EmailModError
        Dim initError As Boolean = False

        ' Get a NameSpace object.
        Dim oNS As Microsoft.Office.Interop.Outlook._NameSpace = oApp.GetNamespace("MAPI")
        ' The arguments are profile, password, show-dialog and new-session, so the user may be
        ' asked to pick a profile.
        Try
            ' Log on by using a dialog box to choose the profile.
            oNS.Logon(Nothing, Nothing, True, True)
        Catch ex As Exception
            initError = True
        End Try

        If initError Then Return EmailModError.OtherError
        ' This local shadows the form's Attachments field. It starts as the caller's array and is
        ' replaced when the letterhead is appended.
        Dim Attachments() As String = FileAttachments
        '  get body text
        Dim st1 As String = ""
        ' Carriage returns become <BR>, and every other character is kept. Example: "Hi" & vbCrLf
        ' & "there" becomes "Hi <BR> " & vbLf & "there", and the leftover line feed is just
        ' whitespace in HTML.
        For I = 1 To Len(TextMessage)
            If Mid(TextMessage, I, 1) = vbCr Then
                st1 = st1 & " <BR> "
            Else
                st1 = st1 & Mid(TextMessage, I, 1)
            End If
        Next
        ' A blank HTML part becomes a closing tag. The final body is the html and font opening
        ' tags, then the converted text, then HTMLMessage.
        If Trim(HTMLMessage) = "" Then HTMLMessage = " </html>"
        HTMLMessage = "<html><font  size=" & Chr(34) & "3" & Chr(34) & ">" & st1 & HTMLMessage

        '
        '   Add the letter head image file here
        '
        Dim sPath As String = GetLetterHeadPath()
        Dim sFile As String = GetLetterHeadFileName(sPath)
        ' Every occurrence of the folder prefix is replaced. For example, X:\shared\lheadpic-7.jpg
        ' becomes cid:lheadpic-7.jpg, which refers to the attached image by file name.
        If AttachLetterHeadBeforeSend Then
            HTMLMessage = HTMLMessage.Replace(sPath, "cid:")
        End If

        ' The letterhead file goes last in the array. Example: with two caller files, ReDim(2)
        ' makes three slots, slots 0 and 1 are copied, and slot 2 gets the image. The white.jpg
        ' fallback is attached the same way.
        If AttachLetterHeadBeforeSend Then
            If FileAttachments Is Nothing Then
                ReDim Attachments(0)
                Attachments(0) = sPath & sFile
            Else
                I = FileAttachments.Length
                ReDim Attachments(I)
                For J = 0 To I - 1
                    Attachments(J) = FileAttachments(J)
                Next
                Attachments(I) = sPath & sFile
            End If
        End If

        ' Get the Outbox folder.
        oNS.GetDefaultFolder(
            Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderOutbox)

        ' Get the Sent Items folder.
        Dim oSent As Microsoft.Office.Interop.Outlook.MAPIFolder =
                oNS.GetDefaultFolder(
                    Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderSentMail)

        ' Create a mail item.
        Dim oMsg As Microsoft.Office.Interop.Outlook._MailItem =
            oApp.CreateItem(
                Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)

        Dim oAttachs As Microsoft.Office.Interop.Outlook.Attachments = oMsg.Attachments

        ' Assign single recipient.
        Try
            ' Rub is reassigned before each step, so after a failure it holds the label of the
            ' step that was last started.
            Rub = " Send [To] Email Address "
            oMsg.To = SendTo
            ' A blank BCC skips the assignment, so the item gets no BCC.
            If Trim(bcc) = "" Then GoTo skipbcc
            Rub = " Send [bcc] Email Address "
            oMsg.BCC = bcc
skipbcc:
            oMsg.Subject = Subject
            ' Add some files to the Attachments collection.
            If Not Attachments Is Nothing Then
                ' Missing.Value leaves the optional type, position and display-name arguments at
                ' their interop defaults.
                For Each File As String In Attachments
                    oAttachs.Add(
                        File,
                        System.Reflection.Missing.Value,
                        System.Reflection.Missing.Value,
                        System.Reflection.Missing.Value)
                Next
            End If
            ' Send the mail item.
            oMsg.Close(Microsoft.Office.Interop.Outlook.OlInspectorClose.olSave)

            oMsg.HTMLBody = HTMLMessage
            oMsg.Save()

            oMsg.SaveSentMessageFolder = oSent
            ' Display opens the composed item in an Outlook window. This method never calls Send,
            ' so the message goes out only when the user sends it from there.
            oMsg.Display()

            oNS.Logoff()
        Catch ex As Exception
            initError = True
        End Try
        If initError Then Return EmailModError.OtherError
        oAttachs = Nothing
        oMsg = Nothing
        oNS = Nothing
        oApp = Nothing
        Return EmailModError.None
    End Function

    ''' <summary>
    ''' Runs when SendAsync finishes. After an error, redone is 1 if the user chooses OK (resend)
    ''' and 0 on Cancel. A successful send leaves redone unchanged, and mailSent becomes True in
    ''' every case.
    ''' </summary>
    Private Shared Sub SendCompletedCallback(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' UserState is Nothing because SendAsync passes Nothing, so the token adds nothing to the
        ' text of the error message.
        Dim token As String = CType(e.UserState, String)
        If e.Error IsNot Nothing Then
            redone = 1
            If MsgBox("1-" & token & e.Error.ToString() & vbCr & vbCr _
             & "TRY WAITING TILL BUFFER EMPTIES OR CHECK WEB CONNECTION" & vbCr _
             & "PRESS OK TO RESEND" _
             , MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                redone = 0
            End If
        End If

        mailSent = True
    End Sub


    ''' <summary>
    ''' Builds a MailMessage whose HTML body and embedded letterhead travel in one alternate view,
    ''' then starts an asynchronous send. A return of None means the send was started; the real
    ''' outcome arrives later in SendCompletedCallback.
    ''' </summary>
    Public Function SendSMTPEmail(HostSMTP As String _
        , textMessage As String _
        , HTMLMessage As String _
        , SendFrom As String _
        , SendTo As String _
        , BccAddress As String _
        , Subject As String _
        , ByVal ParamArray FileAttachments() As String) As EmailModError

        Dim initError As Boolean = False
        Dim attachmentFList As List(Of String)
        ' The client is created outside the Try so that the Catch can dispose it.
        Dim client As New SmtpClient(HostSMTP)
        Dim mailMessage As MailMessage = Nothing
        Try
            '
            '   server address credentials if required
            '
            Rub = " SMTP Address (EG.. mail.bigpond.com.au )"
            ' A blank user name falls back to default credentials, and SSL is only switched on
            ' when a user name is stored.
            If Trim(pinSetup0.smtpUser0) <> "" Then
                client.Credentials = New System.Net.NetworkCredential(Trim(pinSetup0.smtpUser0), Trim(pinSetup0.smtpPassword0))
                If pinSetup0.SSL0 = "1" Then client.EnableSsl = True
            Else
                client.UseDefaultCredentials = True
            End If

            '
            '   new mail message
            '
            mailMessage = New MailMessage()
            mailMessage.Priority = MailPriority.Normal

            '
            '   Send from address + name
            '
            Rub = " [From] Email Address (Your email address)"
            ' MailAddress accepts either a bare address or the Name<address> form shown in the
            ' From-box hint. An unparsable value throws, which ends up as OtherError.
            mailMessage.From = New MailAddress(SendFrom)

            '
            '   Address to
            '
            Rub = " Send [To] Email Address "
            mailMessage.To.Add(New MailAddress(SendTo))

            '
            '   addresses bcc
            '
            Rub = " Send [bcc] Email Address "
            ' MailAddressCollection.Add(string) parses a comma-separated list, so several BCC
            ' addresses can be given in one string.
            If Trim(BccAddress) <> "" Then mailMessage.Bcc.Add(BccAddress)

            '
            '   Receipts
            '
            Rub = "Disposition-Notification Error "
            ' A read receipt is requested only when the box is ticked and the subject does not
            ' start with "(COPY)", so copies sent to self do not ask for receipts.
            If ReadreceiptCk.Checked And Mid(Subject, 1, 6) <> "(COPY)" Then mailMessage.Headers.Add("Disposition-Notification-To", SendFrom)

            '
            '   Add a subject
            '
            Rub = " Subject Error "
            mailMessage.Subject = Subject

            '
            '   now create a html view for message body !!
            '
            Dim st1 As String = ""
            ' Same carriage-return to <BR> conversion and HTML wrapping as the Outlook path.
            For I = 1 To Len(textMessage)
                If Mid(textMessage, I, 1) = vbCr Then
                    st1 = st1 & " <BR> "
                Else
                    st1 = st1 & Mid(textMessage, I, 1)
                End If
            Next
            If Trim(HTMLMessage) = "" Then HTMLMessage = " </html>"
            HTMLMessage = "<html><font  size=" & Chr(34) & "3" & Chr(34) & ">" & st1 & HTMLMessage

            '
            '   Add the letter head image file here
            '
            Rub = " Error in letter head or cid: input "
            Dim sPath As String = GetLetterHeadPath()

            Dim sFile As String = GetLetterHeadFileName(sPath)
            If AttachLetterHeadBeforeSend Then
                HTMLMessage = HTMLMessage.Replace(sPath, "cid:")
            End If

            '
            '   Add here the body of the message.
            '
            Rub = " Body Error "
            Dim BodyMessage As String
            BodyMessage = HTMLMessage
            mailMessage.IsBodyHtml = True ' tell the builder you are sending Html
            ' The message Body is never set. The content travels entirely in this text/html
            ' alternate view, which also carries the linked letterhead image.
            Dim AltView As AlternateView = _
                    AlternateView.CreateAlternateViewFromString(BodyMessage, Nothing, System.Net.Mime.MediaTypeNames.Text.Html)


            '
            '   add attachments and figure out valid ones here
            '
            Rub = " File Attachments Error "
            Dim Attachments() As String = FileAttachments
            If AttachLetterHeadBeforeSend Then

                If FileAttachments Is Nothing Then
                    ReDim Attachments(0)
                    Attachments(0) = sPath & sFile
                Else
                    I = FileAttachments.Length
                    ReDim Attachments(I)
                    For J = 0 To I - 1
                        Attachments(J) = FileAttachments(J)
                    Next
                    Attachments(I) = sPath & sFile
                End If
            End If
            attachmentFList = New List(Of String)
            If Attachments IsNot Nothing Then

                ' Each path is opened as a LinkedResource. Files not named lheadpic-<computer>.jpg
                ' are disposed again and queued as normal attachments. The letterhead gets its
                ' file name as ContentId, matching the cid: reference written above. A white.jpg
                ' fallback is therefore sent as an ordinary attachment, and a missing file throws,
                ' giving OtherError.
                For attachmentf As Integer = 0 To Attachments.Length - 1
                    Dim AttachmentL As LinkedResource ' create resource
                    AttachmentL = New LinkedResource(Attachments(attachmentf))
                    Dim finfo As FileInfo
                    finfo = New FileInfo(Attachments(attachmentf))
                    If finfo.Name <> "lheadpic-" & computer & ".jpg" Then
                        attachmentFList.Add(Attachments(attachmentf))
                        AttachmentL.Dispose()
                        GoTo skipimage
                    End If
                    AttachmentL.ContentId = finfo.Name
                    AttachmentL.ContentType.Name = finfo.Name
                    AltView.LinkedResources.Add(AttachmentL)  ' add to view
skipimage:
                Next
            End If
            For Each attachmentf As String In attachmentFList
                mailMessage.Attachments.Add(New Attachment(attachmentf))
            Next
            '
            '   Add Alternative view
            '
            mailMessage.AlternateViews.Add(AltView)
            '
            '   Ok. all done added !   
            '       add the message completed event here
            '
            AddHandler client.SendCompleted, AddressOf SendCompletedCallback
            AddHandler client.SendCompleted, Sub(s As Object, ev As System.ComponentModel.AsyncCompletedEventArgs) mailMessage.Dispose()
            AddHandler client.SendCompleted, Sub(s As Object, ev As System.ComponentModel.AsyncCompletedEventArgs) CType(s, SmtpClient).Dispose()
            initError = False
            ' mailSent is cleared here and set True by SendCompletedCallback, so it reads False
            ' while the asynchronous send is in flight.
            mailSent = False

            Rub = " EMail came back "
            ' The port is set only for a positive stored value; otherwise the SmtpClient default
            ' applies.
            If Val(pinSetup0.port0) > 0 Then
                client.Port = Val(pinSetup0.port0)
            End If
            client.DeliveryMethod = SmtpDeliveryMethod.Network
            ' Returns at once. Ownership of the message and client passes to the completion
            ' handlers, which dispose them.
            client.SendAsync(mailMessage, Nothing)

        Catch
            ' If setup failed, no completion handler will run, so the message and client are
            ' disposed here instead.
            initError = True
            If mailMessage IsNot Nothing Then mailMessage.Dispose()
            client.Dispose()
        End Try

        If initError Then Return EmailModError.OtherError

        client = Nothing
        Return EmailModError.None
    End Function


    Private Sub SendMessageBut_Click(sender As Object, e As EventArgs) Handles SendMessageBut.Click
        ' The subject is spell-checked first. If the user cancels that check, the message text is
        ' skipped.
        SubjectTxt.Text = InvTopForm.C1Spell1.CheckString(SubjectTxt.Text, C1.Win.C1Spell.BadWordDialogEnum.Default)
        If Not InvTopForm.C1Spell1.CancelSpelling Then MessageTxt.Text = InvTopForm.C1Spell1.CheckString(MessageTxt.Text, C1.Win.C1Spell.BadWordDialogEnum.Default)

        ' The letterhead is used only when its checkbox is both visible and ticked. In that case
        ' Message carries the full letterhead HTML instead of the plain text.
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
        ' Setting DialogResult closes a modally shown form. The caller reads OK together with the
        ' updated public fields.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub AttachBut_Click(sender As Object, e As EventArgs) Handles AttachBut.Click
        Dim dirnam As String
        ' The current directory is saved and restored around the dialog because letterheadhtml and
        ' GetLetterHeadPath build paths from CurDir().
        dirnam = CurDir()
        If OpenFileDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Attachlst.Items.AddRange(OpenFileDlg.FileNames)
            ' The list is the source of truth. The array is resized to the item count and
            ' overwritten from it.
            ReDim Preserve Attachments(Attachlst.Items.Count - 1)
            Attachlst.Items.CopyTo(Attachments, 0)
        End If
        ChDir(dirnam)
        DropLabel.Visible = False
    End Sub
    Private Sub Cancelbut_Click(sender As Object, e As EventArgs) Handles Cancelbut.Click
        InvTopForm.Label156.Text = "Email Cancelled"
        ' The warning appears only when K is 7.
        If K = 7 Then MsgBox("Bulk PDF send has been Cancelled! You will need to un-tag Invoices as email manually")
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' Reloads the pin setup record, stores the host and From address with a trailing space, and
    ''' writes the record back. It then opens the credentials panel, filled from the same record.
    ''' </summary>
    Private Sub SaveSettingsbut_Click(sender As Object, e As EventArgs) Handles SaveSettingsbut.Click
        Dim pnm As String
        Dim f As Integer
        Dim J As Integer
        '
        '   read in user file store file with if it's new username
        '
        pnm = "pinSetup" & computer & ".fil"
        f = 0
        J = 1
        loadone(pnm, f, J, 26, pinsetupln)
        pinSetup0.EmailSMTP0 = Trim(HostnameTxt.Text) & " "
        pinSetup0.EmailAdd0 = Trim(FromTxt.Text) & " "

        '
        '   reset the file number to the ones it came in with
        '
        pnm = "pinSetup" & computer & ".fil"
        J = 0
        f = 1
        saveone(pnm, J, f, 26, pinsetupln)
        UserNameBox.Text = Trim(pinSetup0.smtpUser0)
        PassWordBox.Text = Trim(pinSetup0.smtpPassword0)
        portBox.Text = Trim(pinSetup0.port0)
        If pinSetup0.SSL0 = "1" Then sslCk.Checked = True Else sslCk.Checked = False
        savePanel.Visible = True
        UserNameBox.Select()
    End Sub
    Private Sub outlookbut_Click(sender As Object, e As EventArgs) Handles outlookbut.Click
        Dim ST1 As String

        Me.Cursor = Cursors.WaitCursor
        If lheadCk.Visible And lheadCk.Checked Then
            ST1 = letterheadhtml()
            Message = ST1
            attachLHeadFile = True
        Else
            Message = MessageTxt.Text
        End If

        ' "<BR>" ends the text part. A Nothing Attachments array is passed straight through as the
        ' ParamArray.
        Dim sendResult As EmailModError = SendOutlookEmail(Trim(Message) & "<BR>", HTMLMessage, ToTxt.Text, SubjectTxt.Text, Attachments)
        If sendResult <> EmailModError.None Then
            If sendResult = EmailModError.OtherError Then MsgBox("Outlook could not create the email")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        ' Ignore tells the caller that the mail was handed to Outlook rather than returned for
        ' SMTP sending.
        DialogResult = Windows.Forms.DialogResult.Ignore
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Example: with three items, deleting index 1 leaves two, and ReDim Preserve(1) followed by
    ''' CopyTo rebuilds the array. Deleting the last item gives ReDim(-1), a zero-length array.
    ''' </summary>
    Private Sub delbut_Click(sender As Object, e As EventArgs) Handles delbut.Click
        Dim in0 As Integer
        in0 = Attachlst.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected, so the handler does nothing then.
        If in0 <= -1 Then Exit Sub
        Attachlst.Items.RemoveAt(in0)
        ReDim Preserve Attachments(Attachlst.Items.Count - 1)
        Attachlst.Items.CopyTo(Attachments, 0)
    End Sub
    Private Sub HMTLRendererObj_ClientSizeChanged(sender As Object, e As EventArgs)
        If Trim(HTMLMessage) = "" Then
            MessageTxt.Height = HMTLRendererObj.Top - MessageTxt.Top + HMTLRendererObj.Height
        Else
            MessageTxt.Height = 81
        End If
    End Sub
    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        Cancelbut_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Toggles between normal and tall. Example with Ht 720 and wt 735: a window between 718 and
    ''' 725 high, and at least 733 wide, becomes tall at top 5 with height Hgt-20, or 720 on a small
    ''' screen. Any other size goes back to 720 high at topp.
    ''' </summary>
    Private Sub tmaxbut_Click(sender As Object, e As EventArgs) Handles tmaxbut.Click
        '  screen sizes setup & present
        '
        If Me.Height < Ht - 2 Or Me.Width < wt - 2 Then GoTo Jmax2
        If Me.Height > Ht + 5 Then GoTo Jmax2
        Me.Top = 5
        If Hgt - 20 < Ht Then
            Me.Height = Ht
        Else
            Me.Height = Hgt - 20
        End If
        Me.Width = wt
        Exit Sub
Jmax2:  Me.Top = topp
        Me.Height = Ht
        Me.Width = wt
    End Sub
    Private Sub helpBut_Click(sender As Object, e As EventArgs) Handles helpBut.Click
        loadhelp("email.htm")
    End Sub
    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub HostnameTxt_Enter(sender As Object, e As EventArgs) Handles SendMessageBut.Enter, Cancelbut.Enter, FromTxt.Enter, SaveSettingsbut.Enter, HostnameTxt.Enter, Attachlst.Enter, AttachBut.Enter, delbut.Enter, outlookbut.Enter, helpBut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, docbut.MouseEnter, docbut.Enter
        ' Each control's Tag holds its help text. The read is late-bound because sender is typed
        ' as Object.
        helpbox.Text = sender.tag
    End Sub
    Private Sub HostnameTxt_MouseEnter(sender As Object, e As EventArgs) Handles SendMessageBut.MouseEnter, Cancelbut.MouseEnter, SubjectTxt.MouseEnter, ToTxt.MouseEnter, FromTxt.MouseEnter, MessageTxt.MouseEnter, SaveSettingsbut.MouseEnter, HostnameTxt.MouseEnter, Attachlst.MouseEnter, AttachBut.MouseEnter, delbut.MouseEnter, outlookbut.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, lheadCk.MouseEnter, PassWordBox.MouseEnter, UserNameBox.MouseEnter, credOkBut.MouseEnter, ReadreceiptCk.MouseEnter, defaultbut.MouseEnter, portBox.MouseEnter, sslCk.MouseEnter, copyCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub Attachlst_DragDrop(sender As Object, e As DragEventArgs) Handles Attachlst.DragDrop
        Dim Fnam As String
        ' Dropped files are added as a batch. Any other drop is read as text and added as one
        ' trimmed path. Either way the array is then resynced from the list.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Extract filenames
            Dim Files() As String = e.Data.GetData(DataFormats.FileDrop)
            ' Add all files to listbox
            Attachlst.Items.AddRange(Files)
            ReDim Preserve Attachments(Attachlst.Items.Count - 1)
            Attachlst.Items.CopyTo(Attachments, 0)
        Else
            Fnam = e.Data.GetData(DataFormats.Text)
            Attachlst.Items.Add(Fnam.Trim)
            ReDim Preserve Attachments(Attachlst.Items.Count - 1)
            Attachlst.Items.CopyTo(Attachments, 0)
        End If
        DropLabel.Visible = False
    End Sub


    ''' <summary>
    ''' Both file drops and plain text are accepted with the copy cursor, which matches the two
    ''' branches in the DragDrop handler.
    ''' </summary>
    Private Sub Attachlst_DragEnter(sender As Object, e As DragEventArgs) Handles Attachlst.DragEnter
        ' Check if data is a file drop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Data is a file ... show the copy cursor
            e.Effect = DragDropEffects.Copy
        Else
            If e.Data.GetDataPresent(DataFormats.Text) Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.None
            End If
        End If
    End Sub

    Private Sub HostnameTxt_KeyDown(sender As Object, e As KeyEventArgs) Handles SubjectTxt.KeyDown, ToTxt.KeyDown, FromTxt.KeyDown, HostnameTxt.KeyDown
        ' Enter and Down move forward through the tab order, and Up moves back. SuppressKeyPress
        ' stops the key from also reaching the text box.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub SubjectTxt_Enter(sender As Object, e As EventArgs) Handles SubjectTxt.Enter
        ' Spell-as-you-type is attached when the box gains focus, using the spell checker that
        ' lives on InvTopForm.
        InvTopForm.C1Spell1.CheckTyping(SubjectTxt)
    End Sub
    Private Sub MessageTxt_Enter(sender As Object, e As EventArgs) Handles MessageTxt.Enter
        InvTopForm.C1Spell1.CheckTyping(MessageTxt)
    End Sub
    Private Sub EmailForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            ' Escape goes through the same path as the cancel button, and F1 opens help. The
            ' sender is just a placeholder because neither handler reads it.
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Reads the pin setup record, pads the values to the record's fixed widths and writes it back.
    ''' Example: a port text of "587abc" goes through Val to 587 and is stored as "587 ", while
    ''' "abc" is stored as "0   ".
    ''' </summary>
    Private Sub credok_Click(sender As Object, e As EventArgs) Handles credOkBut.Click
        Dim pnm As String
        Dim f As Integer
        Dim J As Integer
        '
        '   read in user file store file with if it's new username
        '
        pnm = "pinSetup" & computer & ".fil"
        f = 0
        J = 1
        loadone(pnm, f, J, 26, pinsetupln)

        pinSetup0.smtpUser0 = Trim(UserNameBox.Text).PadRight(40)
        pinSetup0.smtpPassword0 = Trim(PassWordBox.Text).PadRight(20)
        pinSetup0.port0 = Val(portBox.Text).ToString.PadRight(4)
        If sslCk.Checked Then
            pinSetup0.SSL0 = "1"
        Else
            pinSetup0.SSL0 = "0"
        End If

        '
        '   reset the file number to the ones it came in with
        '
        pnm = "pinSetup" & computer & ".fil"
        J = 0
        f = 1
        saveone(pnm, J, f, 26, pinsetupln)
        MessageTxt.Select()
        savePanel.Visible = False
    End Sub

    ''' <summary>
    ''' Saves the read-receipt choice to the company setup file on each click, so the next show
    ''' restores it.
    ''' </summary>
    Private Sub ReadreceiptCk_Click(sender As Object, e As EventArgs) Handles ReadreceiptCk.Click
        Dim pnm As String
        Dim f As Integer
        Dim J As Integer
        pnm = "InvSetup" & computer & ".fil"
        f = 0
        J = 1
        loadone(pnm, f, J, 7, compsetupln)
        If ReadreceiptCk.Checked Then
            CompSetup0.mailReadReceipt0 = "1"
        Else
            CompSetup0.mailReadReceipt0 = "0"
        End If

        pnm = "InvSetup" & computer & ".fil"
        J = 0
        f = 1
        saveone(pnm, J, f, 7, compsetupln)
    End Sub
    ''' <summary>
    ''' Same immediate load-change-save cycle as the read-receipt box, here for the copy-email flag.
    ''' </summary>
    Private Sub copyCk_Click(sender As Object, e As EventArgs) Handles copyCk.Click
        Dim pnm As String
        Dim f As Integer
        Dim J As Integer
        pnm = "InvSetup" & computer & ".fil"
        f = 0
        J = 1
        loadone(pnm, f, J, 7, compsetupln)
        If copyCk.Checked Then
            CompSetup0.copyemail0 = "1"
        Else
            CompSetup0.copyemail0 = "0"
        End If

        pnm = "InvSetup" & computer & ".fil"
        J = 0
        f = 1
        saveone(pnm, J, f, 7, compsetupln)
    End Sub
    Private Sub ToTxt_Enter(sender As Object, e As EventArgs) Handles ToTxt.Enter, ToTxt.Click
        ToTxt.SelectAll()
    End Sub
    ''' <summary>
    ''' Rebuilds the recipient rows and combo items in a fixed order: three menu rows, up to five
    ''' customer contacts, up to 50 users, then Windows .contact files. Every combo item ends with
    ''' its row number so that the selection handler can index Wcontactaray0.
    ''' </summary>
    Private Sub getcontacts()
        Dim xmlstring As String = ""
        Dim nam1 As String = ""
        Dim xmlstram As String = ""
        Dim pathname1 As String
        Dim contactFile As String
        Dim var As String
        Dim an1 As Integer
        Dim End1 As Integer
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer

        toBoxcombo.Items.Clear()

        Me.Cursor = Cursors.WaitCursor

        Try
            pathname1 = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Catch
            pathname1 = "c:\users\all users\"
        End Try
        pathname1 = pathname1.Remove(pathname1.LastIndexOfAny("\/".ToCharArray()))
        pathname1 = pathname1 & "\contacts"

        contactsPath = pathname1

        Dim di As New IO.DirectoryInfo(pathname1)
        Dim aryFi As IO.FileInfo() = Nothing
        contactcount = 0

        If di.Exists Then
            aryFi = di.GetFiles()
            contactcount = aryFi.Length
        End If

        If pinSetup0.GetContacts0 = "1" Then
            ' The 58 spare slots cover the 3 fixed rows plus at most 5 customer and 50 user rows.
            ' One extra slot per file is added only when contact files will be read.
            ReDim Wcontactaray0(contactcount + 58)
        Else
            ReDim Wcontactaray0(58)
        End If

        var = memoPath & "UserName6.fil"
        J = 0
        loadFile(var, J, 4, Userln)

        Wcontactaray0(1).email0 = "info@ledgerly.example"
        ' The padding pushes the trailing row number ("   1") to the last four characters, where
        ' the selection handler reads it.
        toBoxcombo.Items.Add("* LEDGERLY * - info@ledgerly.example" & Space(30) & "   1")
        '
        '   configure contact names and numbers.
        '
        Wcontactaray0(2).email0 = "info@ledgerly.example"
        Wcontactaray0(2).email0 = "Contacts"
        ' Row 2 is a toggle, and its caption shows the action that choosing it will perform.
        If pinSetup0.GetContacts0 = "1" Then
            toBoxcombo.Items.Add("* Don't List Windows Email Contacts * " & Space(30) & "   2")
        Else
            toBoxcombo.Items.Add("* List Windows User Email Contacts * " & Space(30) & "   2")
        End If

        Wcontactaray0(3).email0 = "info@ledgerly.example"
        toBoxcombo.Items.Add("* ReFresh List to show Changes * " & Space(30) & "   3")
        contactendi = 3

        ' Customer contacts load only when a customer number above 1 is set. An email counts only
        ' if "@" appears after its first character.
        If Val(custrec0.custnum0) > 1 Then
            ReDim contactaray0.cLine0(4)
            var = "ANamecont.bw1"
            J = 0
            K = Val(custrec0.custnum0)
            loadone(var, J, K, 13, 750)

            For I = 0 To 4
                If InStr(contactaray0.cLine0(I).cemail0, "@") > 1 Then
                    contactendi += 1
                    ' Rows are tagged with UserNum0 "*" so that editUserBut_Click refuses to edit
                    ' them here.
                    Wcontactaray0(contactendi).number0 = Format(contactendi, "0000")
                    Wcontactaray0(contactendi).email0 = Trim(contactaray0.cLine0(I).cemail0)
                    Wcontactaray0(contactendi).name0 = Trim(contactaray0.cLine0(I).contactname0)
                    Wcontactaray0(contactendi).UserNum0 = "*"
                    toBoxcombo.Items.Add("*" & (I + 1).ToString & " " & UCase(Trim(contactaray0.cLine0(I).contactname0)) & " - " & Trim(contactaray0.cLine0(I).cemail0) & Space(50) & Format(contactendi, "###0"))
                End If
            Next
        End If

        For I = 1 To 50
            ' User entries without "@" in their email are skipped. Each listed user keeps its user
            ' number in UserNum0 for editing.
            If Not User0(I).userEmail0.Contains("@") Then GoTo lnex
            contactendi += 1
            Wcontactaray0(contactendi).number0 = Format(contactendi, "0000")
            Wcontactaray0(contactendi).name0 = Trim(User0(I).username0)
            Wcontactaray0(contactendi).email0 = Trim(User0(I).userEmail0)
            Wcontactaray0(contactendi).UserNum0 = User0(I).userNum0
            toBoxcombo.Items.Add(UCase(User0(I).username0.Trim) & " - " & Trim(User0(I).userEmail0) & Space(50) & Format(contactendi, "###0"))
lnex:   Next

        '   get the systems contact file if exists.
        If Not di.Exists Then GoTo noddir
        If pinSetup0.GetContacts0 <> "1" Then GoTo noddir
        If contactcount <= 0 Then GoTo noddir
        '        ok we have contacts go get them.
        For I = 0 To contactcount - 1
            contactFile = System.IO.Path.Combine(pathname1, aryFi(I).Name)
            var = UCase(contactFile.Substring(contactFile.LastIndexOf(".") + 1))
            If var <> "CONTACT" Then GoTo skip
            '
            xmlstram = UCase(My.Computer.FileSystem.ReadAllText(contactFile))
            xmlstring = ""
            If Not xmlstram.Contains("@") Then GoTo skipcont
            ' find email address
            Do
                an1 = xmlstram.IndexOf("<C:EMAILADDRESS C:ELEMENTID", an1)
                If an1 < 0 Then Exit Do
                End1 = xmlstram.IndexOf("</C:EMAILADDRESS>", an1 + 4)
                xmlstring = xmlstram.Substring(an1, End1 - an1)
                If Not xmlstring.Contains("PREFERRED") Then
                    an1 = End1
                    Continue Do
                End If
                Exit Do
            Loop
            If an1 < 0 Then
                xmlstring = ""
                an1 = 0
                GoTo skipcont
            End If
            Dim ie As Integer
            ie = xmlstring.IndexOf("@")
            an1 = xmlstring.Substring(0, ie).LastIndexOf(">")
            End1 = xmlstring.IndexOf("<", ie)
            xmlstring = xmlstring.Substring(an1 + 1, End1 - (an1 + 1))

skipcont:   ' find contact names and email address.
            ' The name is the text after the last ">" inside the FORMATTEDNAME element.
            an1 = xmlstram.IndexOf("<C:FORMATTEDNAME", an1)
            End1 = xmlstram.IndexOf("</C:FORMATTEDNAME>", an1 + 5)
            nam1 = xmlstram.Substring(an1, End1 - an1)
            an1 = nam1.LastIndexOf(">")
            nam1 = nam1.Substring(an1 + 1)
            ' This turns the last "&AMP;" back into "&". For example, "A &AMP; B" becomes "A & B".
            If nam1.Contains("&AMP;") Then
                an1 = nam1.LastIndexOf("&AMP;")
                nam1 = nam1.Substring(0, an1 + 1) & nam1.Substring(an1 + 5)
            End If

            ' Every processed .contact file gets a row, even one with no email. Its UserNum0 is
            ' "0", so editUserBut_Click opens the contact file instead of a user editor.
            contactendi += 1
            Wcontactaray0(contactendi).number0 = Format(contactendi, "###0")
            Wcontactaray0(contactendi).name0 = nam1
            Wcontactaray0(contactendi).email0 = Trim(xmlstring)
            Wcontactaray0(contactendi).UserNum0 = "0"

            toBoxcombo.Items.Add(Trim(nam1) & " - " & Trim(xmlstring) & Space(50) & Format(contactendi, "###0"))
skip:
        Next
noddir:
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub toBoxcombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles toBoxcombo.SelectedIndexChanged
        Dim var As String
        Dim J As Integer
        Dim K As Integer
        If toBoxcombo.SelectedIndex <= -1 Then Exit Sub
        contact = Val(Strings.Right(toBoxcombo.SelectedItem.ToString, 4))
        ' Row 2 flips the saved listing setting, rebuilds the list and reopens the drop-down. Row
        ' 3 only rebuilds the list.
        If contact = 2 Then
            var = "PinSetup" & computer & ".fil"
            J = 0
            K = 1
            loadone(var, J, K, 26, pinsetupln)
            If pinSetup0.GetContacts0 = "1" Then
                pinSetup0.GetContacts0 = "0"
            Else
                pinSetup0.GetContacts0 = "1"
            End If
            var = "PinSetup" & computer & ".fil"
            K = 0
            J = 1
            saveone(var, K, J, 26, pinsetupln)
            getcontacts()
            toBoxcombo.Refresh()
            toBoxcombo.DroppedDown = True
            Exit Sub
        End If
        If contact = 3 Then
            getcontacts()
            toBoxcombo.Refresh()
            toBoxcombo.DroppedDown = True
            Exit Sub
        End If
        If toBoxcombo.SelectedIndex = -1 Then toBoxcombo.SelectedIndex = 0

        ' With append ticked, addresses are joined with commas. SendOutlookEmail later splits that
        ' list into To and BCC.
        If appendCk.Checked Then
            ToTxt.Text = ToTxt.Text.Trim & "," & Wcontactaray0(contact).email0.Trim
        Else
            ToTxt.Text = Wcontactaray0(contact).email0.Trim
        End If

    End Sub

    Private Sub editUserBut_Click(sender As Object, e As EventArgs) Handles editUserBut.Click
        Dim in0 As Integer
        ' Rows below 3 and customer rows cannot be edited here. Customer rows get a warning, and
        ' the menu rows open the contacts folder instead.
        If contact < 3 Or Trim(Wcontactaray0(contact).UserNum0) = "*" Then
            Beep()
            If Trim(Wcontactaray0(contact).UserNum0) = "*" Then
                MsgBox("Customer Contacts can be changed in edit customer window only", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            loadprogramNoDir(contactsPath)
            pinSetup0.GetContacts0 = "1"
            Exit Sub
        End If
        ' User rows are edited through input boxes and saved to UserName6.fil. An empty reply,
        ' which Cancel also returns, keeps the old value. The list is rebuilt afterwards.
        If Val(Wcontactaray0(contact).UserNum0) > 0 Then
            in0 = Val(Wcontactaray0(contact).UserNum0)
            loadNoPath(memoPath & "UserName6.fil", 0, in0, 4, Userln)
            Rub = BCaseF(InputBox(" Type in Sales Person's Name in 14 characters ", "Change Sales person", User0(in0).username0), 0, 0)
            If Rub <> "" Then
                User0(in0).username0 = Rub
                Wcontactaray0(contact).name0 = User0(in0).username0
                Rub = BCaseF(InputBox(" Type in Sales Person's Email Address in < 50 characters ", "Change Sales person Email", User0(in0).userEmail0), 0, 0)
                If Rub <> "" Then User0(in0).userEmail0 = Rub
                Wcontactaray0(contact).email0 = User0(in0).userEmail0
            End If
            saveNoPath(memoPath & "UserName6.fil", 0, in0, 4, Userln)
            getcontacts()
            toBoxcombo.Refresh()
            Exit Sub
        End If
        If Trim(toBoxcombo.Text) = "" Or (toBoxcombo.Text.IndexOf("-") - 1) < 3 Then
            Beep()
            Exit Sub
        End If
        ' The contact file name is the trimmed text before the dash plus ".contact". The folder is
        ' opened instead when no such file exists.
        contactfilenam = contactsPath & "\" & Trim(Mid(toBoxcombo.Text, 1, toBoxcombo.Text.IndexOf("-") - 1)) & ".contact"
        Dim Contact_file As New FileInfo(contactfilenam)
        If Contact_file.Exists Then
            loadprogramNoDir(contactfilenam)
        Else
            loadprogramNoDir(contactsPath)
        End If
        pinSetup0.GetContacts0 = "1"
    End Sub

    Private Sub editUserBut_MouseEnter(sender As Object, e As EventArgs) Handles editUserBut.MouseEnter, toBoxcombo.MouseEnter, appendCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub docbut_Click(sender As Object, e As EventArgs) Handles docbut.Click
        ' returnform = 1 is set before docmanform is shown.
        docmanform.returnform = 1
        docmanform.Show()
        DropLabel.Visible = False
    End Sub
    Private Sub Attachlst_DoubleClick(sender As Object, e As EventArgs) Handles Attachlst.DoubleClick
        loadprogramNoDir(Attachlst.Text.Trim)
    End Sub
    Private Sub defaultbut_Click(sender As Object, e As EventArgs) Handles defaultbut.Click
        Dim pathnam As String

        Dim TOw, sbj, att As String
        Dim BCC1, com1 As String
        Dim body As String
        With Me
            TOw = Trim(.ToTxt.Text)
            sbj = Trim(.SubjectTxt.Text)
        End With
        BCC1 = ""
        com1 = ""

        com1 = TOw
        BCC1 = ""
        body = Trim(Me.MessageTxt.Text)
        Dim st1 As String = ""
        listForm.InvoiceStatus(st1)
        att = ""
        ' A mailto link cannot carry files, so only the last attachment's name goes into the
        ' subject. Explorer is opened on the documents folder for the user to drag files in.
        If Attachlst.Items.Count <= 0 Then GoTo skipat
        att = Attachlst.Items.Item(Attachlst.Items.Count - 1).ToString
        MsgBox("The Attachments will need to be dragged and dropped into the email." & vbCr & "The Folder will be opened for You.", MsgBoxStyle.Exclamation Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, "WARNING ATTACHMENTS")
        pathnam = "explorer.exe " & NetPath & "documents\computer" & computer & "\"
        Shell(pathnam, vbNormalFocus)
skipat:
        SendDefault(com1, sbj, body, BCC1, att)

        DialogResult = Windows.Forms.DialogResult.Ignore
        Me.Cursor = Cursors.Default


    End Sub
    Private Sub PassWordBox_MouseClick(sender As Object, e As MouseEventArgs) Handles PassWordBox.MouseClick
        If tagm(2) = 0 Then
            tagm(2) = 1
            MsgBox("There are 2 types of passwords Email and App." & vbCr & "if you have duel identification turned on at your email provider." & vbCr & "Then you may need to use and or setup an APP password" & vbCr & "Contact your email provider")
        End If
    End Sub
    Private Sub FromTxt_MouseClick(sender As Object, e As MouseEventArgs) Handles FromTxt.MouseClick
        If tagm(1) = 0 Then
            tagm(1) = 1
            MsgBox("If your email will not go try this format in From box." & vbCr & " Name<your@email.com>  eg. sam<info@ledgerly.example> " & vbCr & "use <> signs    OR  just email address")
        End If
    End Sub


    ''' <summary>
    ''' Builds the subject, body and expected PDF path from the current invoice record and
    ''' letterhead lines, then opens a mailto draft. The PDF itself must be dragged into the draft
    ''' from the Explorer window this opens.
    ''' </summary>
    Public Sub emailDefaultDirect()

        Dim TOw, sbj, att As String
        Dim BCC1, com1 As String
        Dim body As String
        Dim st1 As String = ""
        listForm.InvoiceStatus(st1)
        TOw = Trim(Me.ToTxt.Text)
        ' The subject is the status text from InvoiceStatus, the prefix and record number, then "
        ' From " and the business name.
        sbj = st1 & " " & IvTopRec0.IPre0 & IvTopRec0.recordnum0 & " From " & Trim(HEAD0(1).textdata0)

        BCC1 = ""
        com1 = ""
        com1 = TOw

        body = " TO " & Trim(IvTopRec0.first0) & " " & Trim(IvTopRec0.name0) & " ... Account No. " & IvTopRec0.Actnum0 & "... FROM " & Trim(HEAD0(1).textdata0) & " .. " & Trim(HEAD0(2).textdata0) & " .. " & Trim(HEAD0(3).textdata0)
        ' The path is the documents\computer<computer> folder under NetPath, then
        ' status-prefixNumber.PDF. Val drops any padding in the record number.
        att = NetPath & "documents\computer" & computer & "\" & st1 & "-" & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString & ".PDF"

        MsgBox("The Attachment file " & st1 & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString & ".PDF may need to be dragged and dropped into the email." & vbCr & "The Folder will be opened for You.", MsgBoxStyle.Exclamation Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, "WARNING ATTACHMENTS")
        Shell("explorer.exe " & NetPath & "documents\computer" & computer & "\", vbNormalFocus)


        SendDefault(com1, sbj, body, BCC1, att)

        DialogResult = Windows.Forms.DialogResult.Ignore
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same flow as emailDefaultDirect, but for a customer statement. The name is built from the
    ''' customer record number, datedash0 and the two-digit year, month and day.
    ''' </summary>
    Public Sub emailStatDefaultDirect()

        Dim TOw, sbj, att As String
        Dim BCC1, com1 As String
        Dim body As String
        TOw = Trim(Me.ToTxt.Text)
        sbj = "STATEMENT " & custrecnum.ToString & datedash0 & Mid(dateyear0, 3, 2) & datemonth0 & dateday0 & " From " & Trim(HEAD0(1).textdata0)

        BCC1 = ""
        com1 = ""
        com1 = TOw

        body = " TO " & Trim(IvTopRec0.first0) & " " & Trim(IvTopRec0.name0) & " ... Account No. " & IvTopRec0.Actnum0 & "... FROM " & Trim(HEAD0(1).textdata0) & " .. " & Trim(HEAD0(2).textdata0) & " .. " & Trim(HEAD0(3).textdata0)
        att = NetPath & "documents\computer" & computer & "\STATEMENT" & "-" & custrecnum.ToString & datedash0 & Mid(dateyear0, 3, 2) & datemonth0 & dateday0

        MsgBox("The Attachment file Statement" & custrecnum.ToString & datedash0 & Mid(dateyear0, 3, 2) & datemonth0 & dateday0 & ".PDF may need to be dragged and dropped into the email." & vbCr & "The Folder will be opened for You.", MsgBoxStyle.Exclamation Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, "WARNING ATTACHMENTS")
        Shell("explorer.exe " & NetPath & "documents\computer" & computer & "\", vbNormalFocus)

        SendDefault(com1, sbj, body, BCC1, att)

        DialogResult = Windows.Forms.DialogResult.Ignore
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens a mailto URI in the default mail program. A failure to start the process shows the URI
    ''' in a message instead of throwing.
    ''' </summary>
    Public Sub SendDefault(too As String, Subject As String, body As String, bcc As String, attach As String)

        ' "&" separates mailto query fields, so it is replaced with "and" in the body and subject.
        ' Carriage returns become spaces.
        body = body.Replace("&", "and")
        body = body.Replace(vbCr, " ")


        If Trim(attach) <> "" Then
            ' The subject gets the attachment name from the last backslash onward. Example:
            ' "X:\docs\INV-12.PDF" adds "  Attachment - \INV-12.PDF".
            I = attach.LastIndexOf("\")
            Subject = Subject & "  Attachment - " & attach.Substring(I)
        End If
        Subject = Subject.Replace("&", "and")
        Rub = "mailto:" & Trim(too) & "?subject=" & Subject & "&body=" & body

        ' On Error GoTo L0
        Dim myProcess As New Process()
        ' The URI itself is used as the file name, relying on the shell to pass it to the
        ' registered mailto handler.
        myProcess.StartInfo.FileName = Trim(Rub)
        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        Try
            myProcess.Start()
        Catch
            myProcess.Dispose()
            GoTo L0
        End Try
        myProcess.Dispose()

        Exit Sub
L0:     ' On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)

    End Sub

    Private Sub Attachlst_MouseHover(sender As Object, e As EventArgs) Handles Attachlst.MouseHover
        ' Hovering the list hides the drop hint, just as attaching or dropping a file does.
        DropLabel.Visible = False
    End Sub
End Class
