' Captures a handwritten signature for the current invoice and stores it as a GIF in a per-year
' folder. When the form becomes visible it checks whether that file already exists and sets the
' save button's text to match. Pressing on the drawing panel deletes any old file and starts a
' stroke, moving draws line segments straight onto the panel, and releasing ends the stroke.
' Saving copies the panel's on-screen pixels with BitBlt, scales them to 600 by 150 and writes the
' file, while the button text and the Tagnewmade flag carry state between these handlers.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class penform

    ''' <summary>
    ''' Raster operation that copies source pixels unchanged onto the destination.
    ''' </summary>
    Const SRCCOPY As Int32 = &HCC0020
    <DllImport("gdi32.dll", SetLastError:=True, CharSet:=CharSet.Auto)> _
    Private Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Int32, _
        ByVal nYDest As Int32, ByVal nWidth As Int32, ByVal nHeight As Int32, _
        ByVal hdcSrc As IntPtr, ByVal nXSrc As Int32, ByVal nYSrc As Int32, _
        ByVal dwRop As Int32) As Boolean
    End Function


    ''' <summary>
    ''' Is 1 only between a press and its release on the panel, so MouseMove draws only while the
    ''' button is held.
    ''' </summary>
    Dim start As Integer
    Dim x2, y2, posx, posy, begin As Integer
    ''' <summary>
    ''' Tagnewmade becomes 1 once a stroke starts; topath is the year folder built from NetPath and
    ''' the first four characters of crdate0.
    ''' </summary>
    Dim Tagnewmade As Integer = 0, topath As String = ""

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\" & " Invoices - " & bizName
        ' ScrNo0 is treated as a 1-based screen number, hence the minus 1.
        Me.Width = Screen.AllScreens(CInt(Val(CompSetup0.ScrNo0)) - 1).WorkingArea.Width
        Dim ScrWidth As Integer = Me.Width
        If Me.Width > 1024 Then Me.Width = 1024
        ' For a working area 1920 wide, the width is capped at 1024 and Left becomes the area's
        ' left plus (1920 - 1024) / 2 = 448, centring the form.
        Me.Left = Screen.AllScreens(CInt(Val(CompSetup0.ScrNo0)) - 1).WorkingArea.Left + (ScrWidth - Me.Width) / 2
        ' Sits the form's bottom edge 20 pixels above the working area's bottom.
        Me.Top = Screen.AllScreens(CInt(Val(CompSetup0.ScrNo0)) - 1).WorkingArea.Bottom - (Me.Height + 20)
    End Sub

    Private Sub penform_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            topath = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & "\"
            ' The name pads InvNumber to four digits, so invoice 57 gives Pre & "0057.gif".
            If New FileInfo(topath & Pre & Format(InvNumber, "0000") & ".gif").Exists Then
                HPPanel.BackgroundImage = LabelPHold.Image
                ' MouseDown reads this text to decide whether an old file must be deleted before a
                ' new signature.
                saveBut.Text = "Keep Last Done"
            Else
                HPPanel.BackgroundImage = LabelPHold.Image
                saveBut.Text = "Not Done "
            End If
            Me.TopMost = True
            HPPanel.Visible = True
            ' With the flag reset, pressing save without drawing just closes the form and leaves
            ' any existing file in place.
            Tagnewmade = 0 : start = 0
        End If
    End Sub

    Private Sub signPanel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles signPanel.MouseDown
        HPPanel.Visible = False
        If begin = 0 Then begin = 1
        signPanel.BackColor = Color.White
        Tagnewmade = 1
        On Error GoTo sigerr
        If saveBut.Text = "Keep Last Done" Then
            File.Delete(topath & Pre & Format(InvNumber, "0000") & ".gif")
        End If
        saveBut.Text = "Ok Done"
        x2 = e.X
        y2 = e.Y ' remember this point
        start = 1
        Exit Sub
sigerr:
        ' Error 53 is file not found and is ignored; other failures, such as a locked file, are
        ' reported, and Resume Next then carries on setting up the stroke.
        If Err.Number <> 53 Then
            MsgBox("File is Locked and can not be replaced" & vbCr & "Restart Invoicing to fix." & vbCr & Err.Description)
            If MsgBox("Do you wish to CLOSE INVOICING !", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Yes Then
                Application.Exit() : End
            End If
        End If
        Resume Next
    End Sub
    Private Sub MoveCursor()
        ' Set the Current cursor, move the cursor's Position, 
        ' and set its clipping rectangle to the form.  
        Me.Cursor = New Cursor(Cursor.Current.Handle)
        ' Confines the pointer to the panel's rectangle in screen coordinates.
        Cursor.Clip = signPanel.RectangleToScreen(signPanel.ClientRectangle)
    End Sub


    Private Sub signPanel_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles signPanel.MouseMove
        If start = 1 Then

            HPPanel.BackgroundImage = Nothing : HPPanel.Visible = False
            Dim pn1 As New Pen(Color.Black, 3)

            ' establish new graphics instance
            Dim graph As Graphics = signPanel.CreateGraphics

            ' create line from last known coordinates to current mouse position
            graph.DrawLine(pn1, e.X, e.Y, x2, y2)

            ' remember last point and dispose of objects
            x2 = e.X
            y2 = e.Y
            pn1.Dispose()
            graph.Dispose()
        End If
    End Sub

    Private Sub signPanel_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles signPanel.MouseUp
        ' Ends the stroke; the next press restarts from its own point rather than joining the last
        ' one.
        start = 0
    End Sub

    Private Sub clearBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearBut.Click
        HPPanel.Visible = False : HPPanel.BackgroundImage = Nothing
        ' establish new graphics instance 
        On Error GoTo sigerr
        Dim graph As Graphics = signPanel.CreateGraphics

        ' Clear canvas of all curent drawings
        graph.Clear(Color.White)

        ' dispose of object
        graph.Dispose()
        ' Kill raises error 53 when no signature was saved, which the handler lets pass silently.
        FileSystem.Kill(topath & Pre & Format(InvNumber, "0000") & ".gif")
        Exit Sub
sigerr:
        If Err.Number <> 53 Then
            MsgBox("File is Locked and can not be replaced" & vbCr & "Restart Invoicing to fix." & vbCr & Err.Description)
            If MsgBox("Do you wish to CLOSE INVOICING !", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Yes Then
                Application.Exit() : End
            End If
        End If
    End Sub

    Private Sub saveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveBut.Click
        Dim targetBmp As Bitmap, sourceBmp As Bitmap, sourceGfx As Graphics, targetGfx As Graphics
        Dim sourcePtr As IntPtr, targetPtr As IntPtr
        On Error Resume Next
        HPPanel.BackgroundImage = Nothing
        If Tagnewmade = 0 Then
            Me.Close() : Beep()

        Else
            HPPanel.Visible = False
            sourceGfx = signPanel.CreateGraphics
            sourceBmp = New Bitmap(signPanel.ClientSize.Width, signPanel.ClientSize.Height, sourceGfx)
            targetGfx = Graphics.FromImage(sourceBmp)
            sourcePtr = targetGfx.GetHdc
            targetPtr = sourceGfx.GetHdc
            On Error Resume Next
            ' The destination is the bitmap's DC held in sourcePtr and the source is the panel's
            ' DC held in targetPtr, so this copies what is on screen into sourceBmp.
            BitBlt( _
             sourcePtr, 0, 0, _
             signPanel.ClientSize.Width, signPanel.ClientSize.Height, _
             targetPtr, 0, 0, SRCCOPY)
            sourceGfx.ReleaseHdc(targetPtr)
            targetGfx.ReleaseHdc(sourcePtr)
            ' A folder that cannot be made or an image that cannot be written is reported below,
            ' and the form stays open.
            On Error GoTo saveerr
            topath = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & "\"
            If Not Directory.Exists(topath) Then Directory.CreateDirectory(topath)
            ' Refresh repaints the panel and wipes the unkept strokes, so it must follow the copy
            ' above.
            signPanel.Refresh()
            ' The image is always stretched to 600 by 150, whatever the panel's size.
            targetBmp = New Bitmap(sourceBmp, 600, 150)
            targetBmp.Save(topath & Pre & Format(InvNumber, "0000") & ".gif", Imaging.ImageFormat.Gif)
            targetBmp.Dispose()

            On Error Resume Next
            Me.Close()
            MyBase.Dispose()


        End If
        Exit Sub
saveerr:
        MsgBox("Signature could not be saved" & vbCr & Err.Description)
    End Sub

    Private Sub HPPanel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HPPanel.MouseDown
    End Sub

    Private Sub HPPanel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HPPanel.MouseEnter
        ' Hiding the overlay as soon as the pointer enters it uncovers signPanel so a press
        ' reaches the drawing handlers.
        HPPanel.Visible = False
    End Sub

End Class
