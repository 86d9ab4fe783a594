' Gives the program a single write-only text channel to a parallel printer port: the Win32
' CreateFile call opens the port by name, and a StreamWriter over a FileStream carries the text.
' lptPort1 builds one shared LPTPortPrinter lazily from the docket-port setting and hands the same
' instance out afterwards. Callers must call Open before Write or WriteLine, and Close releases
' the writer.
Imports Microsoft.Win32.SafeHandles
Imports System.IO
Module LPTPortPrinterModule
    Public Const LPT1 = "LPT1"
    Public Const LPT2 = "LPT2"

    Private Declare Auto Function CreateFile Lib "kernel32.dll" (ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByVal securityAttrs As Integer, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As IntPtr) As SafeFileHandle

    ''' <summary>
    ''' Creates the printer only on the first call, so a later change to CompSetup0.IDocketPort0 is
    ''' not seen. A setting such as " lpt2 " that does not start with "LPT" falls back to LPT1. A
    ''' setting of "LPT2 " is trimmed to give "LPT2".
    ''' </summary>
    Public Function lptPort1() As LPTPortPrinter
        If lptport1obj Is Nothing Then
            If Mid(CompSetup0.IDocketPort0, 1, 3) = "LPT" Then
                lptport1obj = New LPTPortPrinter(UCase(Trim(CompSetup0.IDocketPort0)))
            Else
                lptport1obj = New LPTPortPrinter(LPT1)
            End If
        End If
        Return lptport1obj
    End Function
    Private lptport1obj As LPTPortPrinter = Nothing


    Class LPTPortPrinter
        Private LPTPort As String
        Private PortIsOpen As Boolean
        Private MyFileHandle As SafeFileHandle
        Private MyStreamWriter As StreamWriter

        Sub New(ByVal LPTPort As String)
            Me.LPTPort = LPTPort
        End Sub

        ''' <summary>
        ''' Reopening closes the current writer first, so the old handle is released before the port
        ''' is opened again.
        ''' </summary>
        Sub Open()
            If PortIsOpen Then Close()
            MyFileHandle = CreateFile(LPTPort, 1073741824, 0, 0, 2, 0, IntPtr.Zero)
            Dim MyFileStream As New FileStream(MyFileHandle, FileAccess.Write)
            MyStreamWriter = New StreamWriter(MyFileStream)
            PortIsOpen = True
        End Sub

        ''' <summary>
        ''' A new port name is used only by the next Open, not by a stream that is already open.
        ''' </summary>
        Property Port() As String
            Get
                Return LPTPort
            End Get
            Set(ByVal Value As String)
                LPTPort = Value
            End Set
        End Property
        Sub Close()
            MyStreamWriter.Close()
            PortIsOpen = False
        End Sub
        ''' <summary>
        ''' Adds only a carriage return, so Write("ABC") sends "ABC" then Chr(13) with no line feed.
        ''' WriteLine uses the writer's own newline.
        ''' </summary>
        Sub Write(ByVal Str As String)
            MyStreamWriter.Write(Str & Chr(13))
        End Sub
        Sub WriteLine(ByVal Str As String)
            MyStreamWriter.WriteLine(Str)
        End Sub

    End Class
End Module
