' Captures a handwritten signature for an invoice on a form placed at the bottom of a configured
' screen. Each time the form is shown, it builds the invoice's signature file path and covers the
' drawing panel with a placeholder image. The save button's label depends on whether that file
' already exists. Mouse movement draws black strokes on signPanel while start is 1, and mouse-up
' ends the stroke. Clearing blanks the panel and deletes the signature file, ignoring a file that
' is not there.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Public Class penform

    ''' <summary>
    ''' Win32 GDI block copy between device contexts, where dwRop picks the raster operation, such
    ''' as SRCCOPY.
    ''' </summary>
    Private Declare Auto Function BitBlt Lib "gdi32.dll" ( _
    ByVal hdcDest As IntPtr, _
    ByVal nXDest As Integer, _
    ByVal nYDest As Integer, _
    ByVal nWidth As Integer, _
    ByVal nHeight As Integer, _
    ByVal hdcSrc As IntPtr, _
    ByVal nXSrc As Integer, _
    ByVal nYSrc As Integer, _
    ByVal dwRop As Integer) As Boolean

    Private Const SRCCOPY As Integer = 13369376 'To Copy Source to Image

    Dim start As Integer
    ''' <summary>
    ''' Previous pointer position: each MouseMove draws from here to the new point, then stores the
    ''' new point.
    ''' </summary>
    Dim x2 As Integer
    Dim y2 As Integer
    Dim posx As Integer
    Dim posy As Integer
    Dim begin As Integer
    Dim Tagnewmade As Integer = 0
    Dim topath As String = ""

    Public Sub New()
        InitializeComponent()
        AddHandler saveBut.Click, AddressOf saveBut_Click
        AddHandler signPanel.MouseDown, AddressOf signPanel_MouseDown
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ Invoices - " & bizName
        With Me
            ' ScrNo0 is one-based, so a setting of 1 selects AllScreens(0). The form is capped at
            ' 1024 wide and centred, so a 1920-wide area offsets Left by (1920-1024)/2 = 448, and
            ' its bottom sits 20 pixels above the working area bottom.
            .Width = Screen.AllScreens(CInt(Val(CompSetup0.ScrNo0)) - 1).WorkingArea.Width  'start at bottom
            Dim w As Integer = .Width       '& jig it into the screen
            If .Width > 1024 Then .Width = 1024
            .Left = Screen.AllScreens(CInt(Val(CompSetup0.ScrNo0)) - 1).WorkingArea.Left + (w - .Width) / 2
            .Top = Screen.AllScreens(CInt(Val(CompSetup0.ScrNo0)) - 1).WorkingArea.Bottom - (.Height + 20)
        End With
    End Sub

    Private Sub penform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ' The folder is NetPath plus the first four characters of crdate0, and the file is Pre
            ' plus InvNumber padded to four digits, so invoice 7 gives Pre & "0007.gif".
            topath = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & "\"
            Dim Fini As New FileInfo(topath & Pre & Format(InvNumber, "0000") & ".gif")
            If Fini.Exists Then
                Me.HPPanel.BackgroundImage = LabelPHold.Image
                Me.saveBut.Text = "Keep Last Done"
            Else
                Me.HPPanel.BackgroundImage = LabelPHold.Image
                Me.saveBut.Text = "Not Done "
            End If
            TopMost = True
            HPPanel.Visible = True
            ' Reset on each showing so no stroke carries over from the last one.
            Tagnewmade = 0
            start = 0
        End If
    End Sub

    Private Sub MoveCursor()
        ' Set the Current cursor and clip it to the signing panel.
        Me.Cursor = New Cursor(Cursor.Current.Handle)
        Dim pt1 As Rectangle = Me.signPanel.RectangleToScreen(Me.signPanel.ClientRectangle)
        Cursor.Clip = pt1
    End Sub


    Private Sub signPanel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles signPanel.MouseMove
        If start = 1 Then
            ' The first stroke hides the placeholder so signPanel beneath shows.
            HPPanel.BackgroundImage = Nothing
            HPPanel.Visible = False


            Dim Pen1 As New Pen(Color.Black, 3)
            Dim G2 As Graphics = signPanel.CreateGraphics

            G2.DrawLine(Pen1, e.X, e.Y, x2, y2) 'draw line
            x2 = e.X
            y2 = e.Y
            Pen1.Dispose()
            G2.Dispose()
        End If
    End Sub

    Private Sub signPanel_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles signPanel.MouseUp
        start = 0 'stop drawing
    End Sub

    Private Sub clearBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearBut.Click
        HPPanel.Visible = False ' to clear any PHoldThorUs images and uncover the signPanel
        HPPanel.BackgroundImage = Nothing
        On Error GoTo 1
        Dim G As Graphics = signPanel.CreateGraphics
        G.Clear(Color.White)         'blank sheet
        G.Dispose()
        ' Any error after On Error, including from Kill, jumps to label 1.
        Kill(topath & Pre & Format(InvNumber, "0000") & ".gif")
        Exit Sub
1:      If Err.Number <> 53 Then
            MsgBox("File is Locked and can not be replaced" & vbCr & "Restart Invoicing to fix." & vbCr & Err.Description, vbOKOnly)
            If MsgBox("Do you wish to CLOSE INVOICING !", vbQuestion + vbYesNo + vbDefaultButton2 + vbCritical + vbMsgBoxSetForeground) = vbYes Then
                Application.Exit()
                End
            End If
        End If
    End Sub

    Private Sub HPPanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HPPanel.MouseDown
    End Sub

    Private Sub HPPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HPPanel.MouseEnter
        ' Hovering over the placeholder uncovers signPanel so signing can begin.
        HPPanel.Visible = False
    End Sub
End Class
