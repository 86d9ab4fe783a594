' Stand-in for Microsoft.Office.Interop.Outlook (the Outlook host program reached through COM), which
' cannot run here. Only the members the program calls: Application.GetNamespace and CreateItem, the MAPI
' namespace (Logon, Logoff, GetDefaultFolder), MAPIFolder, the mail item (To, BCC, Subject, HTMLBody,
' Attachments, SaveSentMessageFolder, Close, Save, Send, Display), Attachments.Add and the enums.
' The mail item is written out as a message file (MIME, .eml) in the folder "Outlook" under the current
' folder each time the program saves, sends or displays it.

Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlDefaultFolders
        olFolderOutbox = 4
        olFolderSentMail = 5
    End Enum

    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Enum OlInspectorClose
        olSave = 0
    End Enum

    Public Class Application
        ''' <summary>
        ''' The type argument is ignored and a new namespace comes back on every call, whereas
        ''' Outlook accepts only "MAPI" here.
        ''' </summary>
        Public Function GetNamespace(ByVal type As String) As _NameSpace
            Return New _NameSpace
        End Function

        ''' <summary>
        ''' The item type is ignored: every call gives a new mail item, whereas Outlook creates the
        ''' kind of item asked for.
        ''' </summary>
        Public Function CreateItem(ByVal itemType As OlItemType) As Object
            Return New _MailItem
        End Function
    End Class

    Public Class _NameSpace
        ''' <summary>
        ''' Empty body in this stub: no profile or session is opened, unlike Outlook, which logs on
        ''' to a MAPI session here.
        ''' </summary>
        Public Sub Logon(Optional ByVal profile As Object = Nothing, Optional ByVal password As Object = Nothing,
                         Optional ByVal showDialog As Object = Nothing, Optional ByVal newSession As Object = Nothing)
        End Sub

        Public Sub Logoff()
        End Sub

        ''' <summary>
        ''' Gives a new folder object whose only content is the enum name (for example
        ''' "olFolderSentMail"), not the mail store's own folder.
        ''' </summary>
        Public Function GetDefaultFolder(ByVal folder As OlDefaultFolders) As MAPIFolder
            Return New MAPIFolder With {.Name = folder.ToString()}
        End Function
    End Class

    Public Class MAPIFolder
        Public Property Name As String
    End Class

    Public Class Attachments
        Friend ReadOnly Files As New List(Of String)

        Public Function Add(ByVal source As Object, Optional ByVal type As Object = Nothing,
                            Optional ByVal position As Object = Nothing, Optional ByVal displayName As Object = Nothing) As Object
            If Not IO.File.Exists(CStr(source)) Then Throw New IO.FileNotFoundException("Cannot find this file.", CStr(source))
            Files.Add(CStr(source))
            Return Nothing
        End Function
    End Class

    Public Class _MailItem
        Public Property [To] As String = ""
        Public Property BCC As String = ""
        Public Property Subject As String = ""
        Public Property HTMLBody As String = ""
        Public Property SaveSentMessageFolder As MAPIFolder
        Public ReadOnly Property Attachments As New Attachments

        ''' <summary>The message file this item is written to (set at its first write).</summary>
        Public Property FileName As String

        Public Sub Close(ByVal saveMode As OlInspectorClose)
            WriteOut()
        End Sub

        Public Sub Save()
            WriteOut()
        End Sub

        Public Sub Send()
            WriteOut()
        End Sub

        Public Sub Display(Optional ByVal modal As Object = Nothing)
            WriteOut()
        End Sub

        Private Sub WriteOut()
            If FileName Is Nothing Then
                Dim folder As String = IO.Path.Combine(IO.Directory.GetCurrentDirectory(), "Outlook")
                IO.Directory.CreateDirectory(folder)
                Dim n As Integer = 1
                Do While IO.File.Exists(IO.Path.Combine(folder, "message" & n & ".eml"))
                    n += 1
                Loop
                FileName = IO.Path.Combine(folder, "message" & n & ".eml")
            End If
            Dim boundary As String = "----=_Part_" & Guid.NewGuid().ToString("N")
            Dim sb As New System.Text.StringBuilder
            sb.Append("To: ").Append([To]).Append(vbCrLf)
            If BCC <> "" Then sb.Append("Bcc: ").Append(BCC).Append(vbCrLf)
            sb.Append("Subject: ").Append(Subject).Append(vbCrLf)
            sb.Append("X-Unsent: 1").Append(vbCrLf)
            sb.Append("MIME-Version: 1.0").Append(vbCrLf)
            sb.Append("Content-Type: multipart/mixed; boundary=""").Append(boundary).Append("""").Append(vbCrLf).Append(vbCrLf)
            sb.Append("--").Append(boundary).Append(vbCrLf)
            sb.Append("Content-Type: text/html; charset=utf-8").Append(vbCrLf)
            sb.Append("Content-Transfer-Encoding: base64").Append(vbCrLf).Append(vbCrLf)
            sb.Append(Base64Lines(System.Text.Encoding.UTF8.GetBytes(If(HTMLBody, ""))))
            For Each f As String In Attachments.Files
                Dim name As String = IO.Path.GetFileName(f.Replace("\"c, "/"c))
                sb.Append("--").Append(boundary).Append(vbCrLf)
                sb.Append("Content-Type: application/octet-stream; name=""").Append(name).Append("""").Append(vbCrLf)
                sb.Append("Content-Disposition: attachment; filename=""").Append(name).Append("""").Append(vbCrLf)
                sb.Append("Content-ID: <").Append(name).Append(">").Append(vbCrLf)
                sb.Append("Content-Transfer-Encoding: base64").Append(vbCrLf).Append(vbCrLf)
                sb.Append(Base64Lines(IO.File.ReadAllBytes(f)))
            Next
            sb.Append("--").Append(boundary).Append("--").Append(vbCrLf)
            IO.File.WriteAllText(FileName, sb.ToString())
        End Sub

        Private Shared Function Base64Lines(ByVal data As Byte()) As String
            Dim s As String = Convert.ToBase64String(data)
            Dim sb As New System.Text.StringBuilder
            For i As Integer = 0 To s.Length - 1 Step 76
                sb.Append(s.Substring(i, Math.Min(76, s.Length - i))).Append(vbCrLf)
            Next
            Return sb.ToString()
        End Function
    End Class

End Namespace
