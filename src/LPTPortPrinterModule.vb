' Sends raw text to a parallel port by opening the port name (LPT1, LPT2 or a configured name) as
' a file through the Win32 CreateFile call. lptPort1 creates one shared printer object on first
' use. Callers then call Open, then Write or WriteLine, then Close. Output goes through a
' StreamWriter over a FileStream that wraps the returned handle.
Option Strict On

Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Win32.SafeHandles

Module LPTPortPrinterModule
    Public Const LPT1 As String = "LPT1"
    Public Const LPT2 As String = "LPT2"

    ''' <summary>
    ''' Shared instance returned by lptPort1. It is built only once, so a later change to the setup
    ''' port does not reach it unless Port is set and Open is called again.
    ''' </summary>
    Private lptport1obj As LPTPortPrinter = Nothing
    Public Function lptPort1() As LPTPortPrinter
        If lptport1obj Is Nothing Then
            ' The three-character test runs on the untrimmed, case-sensitive value. So " LPT2" or
            ' "lpt2" falls back to LPT1, while "LPT2 " passes and is then trimmed and uppercased.
            If Mid(invModule.CompSetup0.IDocketPort0, 1, 3) = "LPT" Then
                lptport1obj = New LPTPortPrinter(UCase(Trim(invModule.CompSetup0.IDocketPort0)))
            Else
                lptport1obj = New LPTPortPrinter(LPT1)
            End If
        End If
        Return lptport1obj
    End Function

    Public Class LPTPortPrinter

        Private LPTPort As String
        Private PortIsOpen As Boolean
        Private MyFileHandle As SafeFileHandle
        Private MyStreamWriter As StreamWriter

        Sub New(ByVal LPTPort As String)
            Me.LPTPort = LPTPort
        End Sub

        ''' <summary>
        ''' Reopening closes the previous writer first, so one object never holds two handles. Close
        ''' and the write methods use the writer made here, so Open must come first.
        ''' </summary>
        Sub Open()
            Dim MyFileStream As FileStream

            If PortIsOpen Then Close()

            'http://msdn.microsoft.com/en-us/library/windows/desktop/aa363858(v=vs.85).aspx
            MyFileHandle = CreateFile(LPTPort, &H40000000, 0, 0, 2, 0, IntPtr.Zero)

            ' Output is buffered by the StreamWriter and reaches the port when the writer flushes,
            ' at the latest on Close.
            MyFileStream = New FileStream(MyFileHandle, FileAccess.Write)
            MyStreamWriter = New StreamWriter(MyFileStream)
            PortIsOpen = True
        End Sub

        Property Port() As String
            Get
                Port = LPTPort
            End Get
            Set(ByVal LPTPort As String)
                ' Only the stored name changes; the new port is used at the next Open.
                Me.LPTPort = LPTPort
            End Set
        End Property

        Sub Close()
            MyStreamWriter.Close()
            PortIsOpen = False
        End Sub

        ''' <summary>
        ''' Ends with a carriage return alone, with no line feed, unlike WriteLine, which uses the
        ''' writer's newline.
        ''' </summary>
        Public Sub Write(ByVal Str As String)
            MyStreamWriter.Write(Str & ControlChars.Cr)
        End Sub

        Public Sub WriteLine(ByVal Str As String)
            MyStreamWriter.WriteLine(Str)
        End Sub


    End Class
    ''' <summary>
    ''' CharSet.Auto selects the Unicode entry point on current Windows. Open asks for write access
    ''' only (GENERIC_WRITE), no sharing and the CREATE_ALWAYS disposition.
    ''' </summary>
    <DllImport("kernel32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Function CreateFile(ByVal lpFileName As String _
    , ByVal dwDesiredAccess As Integer _
    , ByVal dwShareMode As Integer _
    , ByVal securityAttrs As Integer _
    , ByVal dwCreationDisposition As Integer _
    , ByVal dwFlagsAndAttributes As Integer _
    , ByVal hTemplateFile As IntPtr) As SafeFileHandle
    End Function

End Module
