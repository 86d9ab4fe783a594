' Stand-in for ComponentOne's spell checker C1.Win.C1Spell (the C1Spell component), which no package
' registry here serves. Only the members the program calls: CheckString, CheckTyping, CancelSpelling and
' BadWordDialogEnum. Words are checked against the hunspell word list of the Debian package
' hunspell-en-au (/usr/share/hunspell/en_AU.dic and .aff) through the WeCantSpell.Hunspell package.

Namespace C1.Win.C1Spell

    ''' <summary>Which dialog shows an unknown word (the stand-in has one dialog for all).</summary>
    Public Enum BadWordDialogEnum
        [Default] = 0
    End Enum

    Public Class C1Spell
        Inherits System.ComponentModel.Component

        ''' <summary>The word list the stand-in reads (Debian package hunspell-en-au).</summary>
        Public Const DictionaryFile As String = "/usr/share/hunspell/en_AU.dic"

        Private Shared words As WeCantSpell.Hunspell.WordList
        Private ReadOnly watched As New List(Of Control)
        Private tip As ToolTip
        Private cancelled As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>True when the user cancelled the last CheckString.</summary>
        Public ReadOnly Property CancelSpelling() As Boolean
            Get
                Return cancelled
            End Get
        End Property

        Private Shared Function WordList() As WeCantSpell.Hunspell.WordList
            If words Is Nothing Then
                If Not IO.File.Exists(DictionaryFile) Then
                    Throw New IO.FileNotFoundException("The spell checker needs the word list of the Debian package hunspell-en-au.", DictionaryFile)
                End If
                words = WeCantSpell.Hunspell.WordList.CreateFromFiles(DictionaryFile)
            End If
            Return words
        End Function

        Private Shared Function IsKnown(ByVal word As String) As Boolean
            If word.Trim("'"c) = "" Then Return True
            Return WordList().Check(word.Trim("'"c))
        End Function

        ' The words of a text: runs of letters and apostrophes; runs that hold a digit are not words.
        Private Shared Function WordsOf(ByVal text As String) As System.Text.RegularExpressions.MatchCollection
            Return System.Text.RegularExpressions.Regex.Matches(text, "[\p{L}\p{N}']+")
        End Function

        Private Shared Function IsWord(ByVal token As String) As Boolean
            For Each c As Char In token
                If Char.IsDigit(c) Then Return False
            Next
            Return True
        End Function

        ''' <summary>
        ''' Checks every word of the text; for each unknown word a dialog lets the user type or pick a
        ''' replacement (Change), keep it (Ignore) or stop (Cancel). Returns the text with the changes made
        ''' so far; after a cancel CancelSpelling is True.
        ''' </summary>
        Public Function CheckString(ByVal text As String, Optional ByVal dialog As BadWordDialogEnum = BadWordDialogEnum.Default) As String
            cancelled = False
            If text Is Nothing Then Return text
            Dim ignored As New List(Of String)
            Dim pos As Integer = 0
            Do
                Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(text.Substring(pos), "[\p{L}\p{N}']+")
                If Not m.Success Then Exit Do
                Dim start As Integer = pos + m.Index
                Dim word As String = m.Value
                pos = start + word.Length
                If Not IsWord(word) OrElse ignored.Contains(word) OrElse IsKnown(word) Then Continue Do
                Dim answer As String = Nothing
                Select Case AskWord(text, word, answer)
                    Case DialogResult.Cancel
                        cancelled = True
                        Exit Do
                    Case DialogResult.OK
                        If answer <> "" AndAlso answer <> word Then
                            text = text.Substring(0, start) & answer & text.Substring(start + word.Length)
                            pos = start + answer.Length
                        End If
                    Case DialogResult.Ignore
                        ignored.Add(word)
                End Select
            Loop
            Return text
        End Function

        ' The dialog for one unknown word: a box with the replacement (the first suggestion), the list of
        ' suggestions, and Change (accept button; an empty box keeps the word), Ignore All and Cancel.
        Private Function AskWord(ByVal text As String, ByVal word As String, ByRef answer As String) As DialogResult
            Dim suggestions As New List(Of String)
            Try
                suggestions.AddRange(WordList().Suggest(word))
            Catch
            End Try
            Using f As New Form
                f.Text = "Spelling"
                f.FormBorderStyle = FormBorderStyle.FixedDialog
                f.StartPosition = FormStartPosition.CenterScreen
                f.MinimizeBox = False : f.MaximizeBox = False : f.ShowInTaskbar = False
                f.ClientSize = New Size(360, 210)
                Dim box As New TextBox With {.Location = New Point(10, 30), .Size = New Size(240, 20)}
                If suggestions.Count > 0 Then box.Text = suggestions(0)
                Dim label As New Label With {.Location = New Point(10, 8), .Size = New Size(340, 20),
                    .Text = "Not in the word list: " & word}
                Dim list As New ListBox With {.Location = New Point(10, 58), .Size = New Size(240, 140)}
                For Each s As String In suggestions
                    list.Items.Add(s)
                Next
                AddHandler list.SelectedIndexChanged, Sub() If list.SelectedItem IsNot Nothing Then box.Text = CStr(list.SelectedItem)
                Dim change As New Button With {.Text = "Change", .Location = New Point(262, 28), .Size = New Size(88, 24), .DialogResult = DialogResult.OK}
                Dim ignore As New Button With {.Text = "Ignore All", .Location = New Point(262, 58), .Size = New Size(88, 24), .DialogResult = DialogResult.Ignore}
                Dim cancel As New Button With {.Text = "Cancel", .Location = New Point(262, 88), .Size = New Size(88, 24), .DialogResult = DialogResult.Cancel}
                f.Controls.AddRange(New Control() {box, label, list, change, ignore, cancel})
                f.AcceptButton = change
                f.CancelButton = cancel
                Dim result As DialogResult = f.ShowDialog()
                answer = box.Text.Trim()
                Return result
            End Using
        End Function

        ''' <summary>
        ''' Checks the control's words while the user types in it: when a word is ended, an unknown word is
        ''' named in a tip under the control (the spell buttons' CheckString replaces it).
        ''' </summary>
        Public Sub CheckTyping(ByVal control As Control)
            If control Is Nothing OrElse watched.Contains(control) Then Return
            watched.Add(control)
            AddHandler control.KeyPress, AddressOf TypedKey
        End Sub

        Private Sub TypedKey(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            If Char.IsLetterOrDigit(e.KeyChar) OrElse e.KeyChar = "'"c Then Return
            Dim c As Control = DirectCast(sender, Control)
            Dim text As String = c.Text
            Dim tb As TextBoxBase = TryCast(c, TextBoxBase)
            If tb IsNot Nothing Then text = text.Substring(0, Math.Min(tb.SelectionStart, text.Length))
            Dim found As System.Text.RegularExpressions.MatchCollection = WordsOf(text)
            If found.Count = 0 Then Return
            Dim last As System.Text.RegularExpressions.Match = found(found.Count - 1)
            If last.Index + last.Length <> text.Length Then Return
            If tip Is Nothing Then tip = New ToolTip
            If IsWord(last.Value) AndAlso Not IsKnown(last.Value) Then
                tip.Show("Not in the word list: " & last.Value, c, 0, c.Height, 3000)
            Else
                tip.Hide(c)
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso tip IsNot Nothing Then tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
