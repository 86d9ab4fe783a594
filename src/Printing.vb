Imports System.Drawing.Printing
Imports System.IO


Module Printing

    Public Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

    Public paperbin As PaperSource

    'Font Definitions
    Public PFontName As String = "Arial"
    Public PFontSize As Integer = 10
    Public PFontBold As Boolean = False
    Public PFontItalic As Boolean = False
    Public PFontUnderline As Boolean = False
    'Color Definitions
    Public PForeColor As Color = Drawing.Color.Black
    Public PDrawWidth As Single = 0.5
    Public PFillColor As Color = Color.Black

    Public pagelenth As Integer
    Public alinex As Integer
    Public aliney As Integer

    Public pupfile0 As pupy
    Public Class PrintGraphicsWrapper
        Private Obj As Object

        Public Sub New(ByVal Graphics As Object)

            Me.Obj = Graphics

        End Sub

        Public ReadOnly Property Graphics() As Object
            Get

                Return Me.Obj

            End Get
        End Property
    End Class
    Public Sub PrintText(ByRef PrintArgs As Object, ByRef rub As String, ByVal x As Integer, ByVal y As Integer, Optional ByVal leftalign As Boolean = True)

        Dim pFont As Font
        Dim pBrush As System.Drawing.Brush
        Dim pfontstyle As FontStyle
10:     'Which position should be used?
        'Left
20:     On Error GoTo PrintText_Error

        If PFontBold = True Then
30:         pfontstyle = FontStyle.Bold
        End If
        If PFontItalic = True Then
40:         pfontstyle = FontStyle.Italic Or pfontstyle
        End If

        If PFontUnderline = True Then
            pfontstyle = FontStyle.Underline Or pfontstyle
        End If

        If PFontSize = 0 Then
            PFontSize = 8
        End If

50:     pFont = New System.Drawing.Font(PFontName, PFontSize, pfontstyle)

60:     pBrush = New Drawing.SolidBrush(PForeColor)

70:     If leftalign = True Then
80:         PrintArgs.Graphics.DrawString(rub, pFont, pBrush, x + alinex, y + aliney)
            pFont.Dispose()
            pBrush.Dispose()
90:         Exit Sub
        End If

        'Center
100:    If TypeOf PrintArgs Is PrintPageEventArgs Then
110:        PrintArgs.Graphics.DrawString(rub, pFont, pBrush, (x + alinex) - PrintArgs.Graphics.MeasureString(rub, pFont).Width, y + aliney)

            'the child of System.Windows.Forms.Control class contains a
            'method called CreateGraphics.
120:    Else
130:        Dim cn As New Control
            Dim cg As System.Drawing.Graphics = cn.CreateGraphics
140:        PrintArgs.Graphics.DrawString(rub, pFont, pBrush, (x + alinex) - cg.MeasureString(rub, pFont).Width, y + aliney)
            cg.Dispose()
            cn.Dispose()
150:    End If
        pFont.Dispose()
        pBrush.Dispose()


        Exit Sub

PrintText_Error:
        If MsgBox("An error printing text happened, It may be a font is missing - " + PFontName, vbCritical + vbOKCancel, "") = vbCancel Then
            Exit Sub
        Else
            PFontName = "Arial"
            Resume
        End If

    End Sub

    Public Sub PrintRectangle(ByRef PrintArgs As Object, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, Optional ByVal FillStyle As Integer = Drawing.Drawing2D.HatchStyle.Min, Optional ByVal ShadowOffset As Integer = 0)

        Dim pBrush As Brush
        Dim pPen As Pen

        If ShadowOffset > 0 Then
10:         pBrush = New SolidBrush(Color.Silver)
20:         PrintArgs.Graphics.FillRectangle(pBrush, x + ShadowOffset + alinex, y + ShadowOffset + aliney, width, height)
        End If

        Select Case FillStyle
            Case 1
30:             pBrush = New SolidBrush(PForeColor)
40:         Case 2
50:             pBrush = New System.Drawing.Drawing2D.HatchBrush(Drawing.Drawing2D.HatchStyle.Horizontal, PForeColor, Color.White)
60:         Case 3
70:             pBrush = New System.Drawing.Drawing2D.HatchBrush(Drawing.Drawing2D.HatchStyle.Vertical, PForeColor, Color.White)
80:         Case 4
90:             pBrush = New System.Drawing.Drawing2D.HatchBrush(Drawing.Drawing2D.HatchStyle.DashedUpwardDiagonal, PForeColor, Color.White)
100:        Case 5
110:            pBrush = New System.Drawing.Drawing2D.HatchBrush(Drawing.Drawing2D.HatchStyle.DashedDownwardDiagonal, PForeColor, Color.White)
120:        Case 6
130:            pBrush = New System.Drawing.Drawing2D.HatchBrush(Drawing.Drawing2D.HatchStyle.Cross, PForeColor, Color.White)
140:        Case 7
150:            pBrush = New System.Drawing.Drawing2D.HatchBrush(Drawing.Drawing2D.HatchStyle.DiagonalCross, PForeColor, Color.White)
160:        Case Else
170:            pBrush = New SolidBrush(Color.White)
        End Select

180:    PrintArgs.Graphics.FillRectangle(pBrush, x + alinex, y + aliney, width, height)

190:    pPen = New System.Drawing.Pen(PForeColor, PDrawWidth)
200:    PrintArgs.Graphics.DrawRectangle(pPen, x + alinex, y + aliney, width, height)
    End Sub

    Public Sub PrintdotLine(ByRef PrintArgs As Object, ByVal x As Integer, ByVal y As Integer, ByVal x2 As Integer, ByVal y2 As Integer)

        Dim pPen As Pen
        pPen = New System.Drawing.Pen(PForeColor, PDrawWidth)
        ' Create pen.
10:     pPen.DashPattern = New Single() {10.0F, 5.0F}
20:     pPen.DashStyle = Drawing.Drawing2D.DashStyle.Custom

30:     PrintArgs.Graphics.DrawLine(pPen, x + alinex, y + aliney, x2 + alinex, y2 + aliney)
    End Sub

    Public Sub PrintLine(ByRef PrintArgs As Object, ByVal x As Integer, ByVal y As Integer, ByVal x2 As Integer, ByVal y2 As Integer)

        Dim pPen As Pen
        pPen = New System.Drawing.Pen(PForeColor, PDrawWidth)
        PrintArgs.Graphics.DrawLine(pPen, x + alinex, y + aliney, x2 + alinex, y2 + aliney)
    End Sub

    Public Function TextWidth(ByRef PrintArgs As Object, ByRef rub As String) As Single

        Dim pFont As Font
        Dim pfontstyle As FontStyle

10:     If PFontBold = True Then
20:         pfontstyle = FontStyle.Bold
        End If
30:     If PFontItalic = True Then
40:         pfontstyle = FontStyle.Italic Or pfontstyle
        End If
50:     pFont = New System.Drawing.Font(PFontName, PFontSize, pfontstyle)

        If TypeOf PrintArgs Is PrintPageEventArgs Then
70:         TextWidth = PrintArgs.Graphics.MeasureString(rub, pFont).Width
        Else
80:         Dim cn As New Control
            Dim cg As System.Drawing.Graphics = cn.CreateGraphics
90:         TextWidth = cg.MeasureString(rub, pFont).Width
            cg.Dispose()
            cn.Dispose()
        End If
        pFont.Dispose()

    End Function

    Public Function TextLongprint(ByRef PrintArgs As Object, ByVal rub As String, ByVal ln As Integer, ByVal L As Integer, ByRef Top As Integer, ByVal lines As Integer, ByVal H As Integer, Optional ByVal restart As Integer = 0) As String
10:     Dim i As Integer
20:     Dim i2 As Integer
30:     Dim i1 As Integer
50:     Dim check As String

70:     If Trim(rub) = "" Then
80:         Top = Top + H
90:         Return ""
100:    End If

110:    Dim ln1CC As Integer = 0
120:    i1 = 1
130:    i2 = 0
150:    rub = RTrim(rub) + " "
160:    If TextWidth(PrintArgs, rub) < (ln - 5) Then
170:        PrintText(PrintArgs, rub, L, Top, True)
180:        Top = Top + H
190:        Return ""
200:    End If

210:    Do While ln1CC <> lines And i1 < Len(rub)
220:        check = ""
230:        i2 = i1
240:        For i = i1 To Len(rub)
250:            If TextWidth(PrintArgs, check) < (ln - 5) Then
260:                check = check + Mid(rub, i, 1)
270:                If Mid(rub, i, 1) = " " Then
280:                    i2 = i
290:                End If
300:                If Mid(rub, i, 1) = Chr(13) Then
310:                    i = i + 1
320:                    i2 = i
330:                    Exit For
                    End If
340:            Else
350:                If Mid(rub, i, 1) = " " Or
                        Mid(rub, i, 1) = Chr(13) Then
360:                    i2 = i
                    End If

370:                If Mid(rub, i + 1, 1) = " " Or
                        Mid(rub, i + 1, 1) = Chr(13) Or Mid(rub, i + 1, 1) = Chr(10) Then
380:                    i2 = i + 1
                    End If
390:                If Mid(rub, i + 2, 1) = Chr(10) Then
400:                    i2 = i + 2
                    End If

410:                Exit For
            End If
        Next i
420:        If i2 = i1 Then
430:            i2 = i
440:            If Mid(rub, i, 1) = " " Or Mid(rub, i, 1) = Chr(10) Or i = Len(rub) Or ((ln1CC + 1) = lines) Then
450:                PrintText(PrintArgs, Mid(rub, i1, (i2 - i1)), L, Top, True)
460:            Else
470:                PrintText(PrintArgs, Mid(rub, i1, (i2 - i1)) + "-", L, Top, True)
            End If
480:        Else
490:            PrintText(PrintArgs, Mid(rub, i1, (i2 - i1)), L, Top, True)
        End If
500:        ln1CC = ln1CC + 1
510:        i1 = (i2 + 1)
520:        If ln1CC <= lines Then Top = Top + H
530:        If restart > 0 Then
540:            L = restart
550:        End If
560:    Loop
570:    Return ""
580: End Function

    Public Function TextLongprintinv(ByRef PrintArgs As Object, ByVal rub As String, ByVal ln As Integer, ByVal L As Integer, ByRef Top As Integer, ByVal lines As Integer, ByVal H As Integer, Optional ByVal restart As Integer = 0) As String
10:     Dim i As Integer
20:     Dim i2 As Integer
30:     Dim i1 As Integer
50:     Dim check As String

60:     If Trim(rub) = "" Then
70:         Top = Top + H
80:         Return ""
90:     End If


100:    Dim ln1CC As Integer = 0
110:    i1 = 1
120:    i2 = 0
140:    rub = RTrim(rub) + " "
150:    If TextWidth(PrintArgs, rub) < (ln - 10) Then
160:        PrintText(PrintArgs, rub, L, Top, True)
170:        Top = Top + H
180:        Return ""
190:    End If


200:    Do While ln1CC <> lines And i1 < Len(rub)
210:        check = ""
220:        i2 = i1
230:        For i = i1 To Len(rub)
240:            If TextWidth(PrintArgs, check) < (ln - 5) Then
250:                check = check + Mid(rub, i, 1)
260:                If Mid(rub, i, 1) = " " Then
270:                    i2 = i
280:                End If
290:                If Mid(rub, i, 1) = Chr(10) Or Mid(rub, i, 1) = Chr(13) Then
300:                    i2 = i
310:                    Mid(rub, i, 1) = " "
330:                End If
340:            Else
350:                If i2 = i1 Then rub = Microsoft.VisualBasic.Left(rub, i - 1) + " " + Mid(rub, i)
                    If ln1CC = 1 Or i2 = i1 Then i2 = i
360:                check = check + " "
370:                Exit For
            End If
        Next
380:        PrintText(PrintArgs, Mid(rub, i1, (i2 - i1)), L, Top, True)
390:        ln1CC = ln1CC + 1
400:        i1 = (i2 + 1)
410:        Top = Top + H
420:        If restart > 0 Then
430:            L = restart
440:        End If
450:    Loop
460:    Return ""
470: End Function

    Public Function TextHeight(ByRef PrintArgs As Object, ByRef rub As String) As Single

        Dim pFont As Font
        Dim pBrush As System.Drawing.Brush

        pFont = New System.Drawing.Font(PFontName, PFontSize)

        If TypeOf PrintArgs Is PrintPageEventArgs Then
            TextHeight = PrintArgs.Graphics.MeasureString(rub, pFont).Height
        Else
            Dim cn As New Control
            TextHeight = cn.CreateGraphics.MeasureString(rub, pFont).Height
        End If

    End Function

    Public Sub centrePrint(ByRef e As Object, text As String, Lstart As Integer, Tdown As Integer, Lend As Integer, Optional redusesize As Integer = 0)

        Dim sizex As Integer
        Dim lsize As Integer
        Dim signsize As Integer = PFontSize

        lsize = Lend - Lstart
        sizex = TextWidth(e, text)
        If sizex > lsize Then
            sizex = lsize - 2
            If redusesize > 0 Then
                PFontSize = redusesize
            End If
        End If
        sizex = Lstart + CInt((lsize - sizex) / 2)
        If sizex < 0 Then sizex = 0

        PrintText(e, text, sizex, Tdown)
        PFontSize = signsize
    End Sub
    Public Sub PrintPicture(ByRef PrintArgs As Object, ByRef picSource As PictureBox, ByVal pLeft As Integer, ByVal pTop As Integer, ByVal pWidth As Integer, ByVal pHeight As Integer)
        If picSource.Image Is Nothing = False Then Call PrintArgs.Graphics.DrawImage(picSource.Image, pLeft + alinex, pTop + aliney, pWidth, pHeight)

    End Sub

    Public Sub LoadPrinter()
10:     If PrinterSettings.InstalledPrinters.Count = 0 Then
20:         MsgBox("There are no Printers installed. The Program may not work properly without a Printer installed.", MsgBoxStyle.OkOnly + MsgBoxStyle.SystemModal, "No Printer installed")
30:         Exit Sub
        End If
40:     Dim defaultSettings As New PrinterSettings
50:     If defaultSettings.DefaultPageSettings.PaperSize.Kind <> PaperKind.A4 Then MsgBox("Printer Paper Size is set to " + defaultSettings.DefaultPageSettings.PaperSize.Kind.ToString + " and should be set to A4 size for Bizz Wizz." + Chr(13) + " It is recommended that you fix this setting in the Windows Printer Settings before you continue.", MsgBoxStyle.OkOnly + MsgBoxStyle.SystemModal, "Paper Size set incorrectly")
    End Sub

    Public Function GetDocketPrinter(ByRef docketName As String)
        Dim printdialog1 = viewform.PrintDialog1
        MsgBox("The Docket Printer Needs to be Check or Select!", MsgBoxStyle.Exclamation, "Setup Docket Printer")
        printdialog1.AllowPrintToFile = False
        printdialog1.AllowSomePages = False

        'Call the ShowDialog method. This displays the dialog
        'to the user. The user's choice is returned
        'and stored in the variable, result.
        Dim result As DialogResult = printdialog1.ShowDialog()

        If (result = DialogResult.OK) Then
            docketName = printdialog1.PrinterSettings.PrinterName
        Else
            docketName = ""
        End If

        Return 0
    End Function

    Public Function PrinterSetup(ByVal Doc As PrintDocument, Optional ByVal ShowDialog As Boolean = False, Optional ByVal Landscape As Boolean = False, Optional ByVal PaperKind As PaperKind = System.Drawing.Printing.PaperKind.A4, Optional ByVal pCopies As Integer = 1) As Integer
        Dim pCopies0 As Integer = pCopies
10:     On Error GoTo sizerror
20:     Doc.DefaultPageSettings.Landscape = Landscape

30:     If ShowDialog = True Then
            Dim doc0 As New PrintDocument
            Dim PDia = viewform.PrintDialog1
40:         doc0.DefaultPageSettings.Landscape = Landscape
50:         PDia.Document = doc0
60:         PDia.PrinterSettings.Copies = pCopies0
            'perform the pr/am
70:         If PDia.ShowDialog() = DialogResult.OK Then
80:             pCopies0 = PDia.PrinterSettings.Copies
90:             paperbin = PDia.PrinterSettings.DefaultPageSettings.PaperSource
100:            SetDefaultPrinter(PDia.PrinterSettings.PrinterName)
110:        Else
120:            pCopies0 = 0
            End If

130:        PDia.Document = Nothing
        End If

        Dim I As Integer
140:     If Doc.DefaultPageSettings.PaperSize.Kind <> PaperKind Then
150:         If MsgBox("Default Printer Paper Size is set to " + Doc.DefaultPageSettings.PaperSize.Kind.ToString + Chr(13) + "Do you wish to Temporarily Set it to A4?", CInt(MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.SystemModal), "Paper Size set incorrectly") = MsgBoxResult.Yes Then
                Dim xk As Integer = -1
160:             For I = 0 To Doc.PrinterSettings.PaperSizes.Count - 1
170:                 If PaperKind = Doc.PrinterSettings.PaperSizes(I).Kind Then
180:                     xk = I
190:                     Exit For
                    End If
200:             Next

210:             Doc.DefaultPageSettings.PaperSize = Doc.PrinterSettings.PaperSizes(xk)
            End If
        End If

        Return pCopies0
sizerror:
220:     MsgBox("Printer Paper Size can not be set!  Please Check if printer is set to A4 ", MsgBoxStyle.OkOnly + MsgBoxStyle.SystemModal, "Printer")
        Return pCopies0

    End Function


    Structure pupy
        <VBFixedString(10)> Dim nam0 As String
        <VBFixedString(10)> Dim stat0 As String
        <VBFixedString(10)> Dim number0 As String
    End Structure

    Sub PUP(Param1 As String, ByRef Param2 As String, Param3 As Integer)

60:     dateday0 = Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.LTrim(Str(Microsoft.VisualBasic.Day(Microsoft.VisualBasic.Now))), 2)
70:     datemonth0 = Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.LTrim(Str(Microsoft.VisualBasic.Month(Microsoft.VisualBasic.Now))), 2)
80:     datedash0 = "-"
90:     dateyear0 = Mid(Microsoft.VisualBasic.Str(Microsoft.VisualBasic.Year(Microsoft.VisualBasic.Now)), 2, 4)
100:    todaynumber = Val(dateyear0) * 360 + Val(datemonth0) * 30 + Val(dateday0)

110:    Dim drv1 As String
120:    Dim vollab1 As String
140:    Dim drvinfo1 As System.IO.DriveInfo
160:    Dim hour1 As Integer

170:    drv1 = Mid(CurDir(), 1, 2)
180:    drvinfo1 = New DriveInfo(drv1)
190:    hour1 = Microsoft.VisualBasic.Hour(Microsoft.VisualBasic.Now)
200:    vollab1 = Mid(drvinfo1.VolumeLabel & "         ", 1, 10)
210:    Select Case Param3
            Case 1
230:            pupfile0.nam0 = vollab1.PadRight(10)
240:            pupfile0.stat0 = (Val(todaynumber) + Val(Param2)).ToString.PadRight(10)
250:            pupfile0.number0 = (hour1 * Microsoft.VisualBasic.Minute(Microsoft.VisualBasic.Now) + 256).ToString.PadRight(10)
260:            saveNoPath((Param1 + "sysb3x.dll"), 1, 1, 30, 30)
270:        Case 2
280:            loadNoPath((Param1 + "sysb3x.dll"), 1, 1, 30, 30)
290:            Param2 = Val(pupfile0.number0).ToString
300:            If (Val(Param2) < 256) Then
310:                Param2 = (hour1 * Microsoft.VisualBasic.Minute(Microsoft.VisualBasic.Now) + 256).ToString
            End If
320:        Case 3
330:        Case 4, 5
340:            loadNoPath((Param1 + "sysb3x.dll"), 1, 1, 30, 30)
350:            If Trim(pupfile0.nam0) = Trim(vollab1) Then
360:                    If Val(pupfile0.stat0) = 2060 Then
370:                        Param2 = "360"
380:                        Exit Sub
                        End If

390:                    I = Val(pupfile0.stat0) - todaynumber
400:                    If I <= 390 And I >= 1 Then
410:                        Param2 = I.ToString
420:                        Exit Sub
                        End If
                    End If

430:            pupfile0.nam0 = vollab1.PadRight(10)
440:            pupfile0.stat0 = (Val(todaynumber) - 1).ToString.PadRight(10)
450:            pupfile0.number0 = (hour1 * Microsoft.VisualBasic.Minute(Microsoft.VisualBasic.Now) + 256).ToString.PadRight(10)
460:            saveNoPath((Param1 + "sysb3x.dll"), 1, 1, 30, 30)
470:            Param2 = "0"
                If Param3 <> 5 Then
480:            MsgBox("Program Locked Please Unlock from the main menu", CInt(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.SystemModal), "Bizz Wizz Unlock Note")
                    End
                End If
        End Select
        Exit Sub

520: End Sub


End Module
