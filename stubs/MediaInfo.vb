' Stand-in for the MediaInfo.dll Visual Basic wrapper class: a small wrapper over Debian's real
' libmediainfo (package libmediainfo0v5), with only the members that SSAGen calls. It is compiled
' into SSAGen by src/SSAGen.vbproj.
Public Class MediaInfo
    Public Enum StreamKind
        Menu = 6
    End Enum

    Public Enum InfoKind
        Name = 0
        Text = 1
    End Enum

    Private Declare Ansi Function MediaInfoA_New Lib "libmediainfo.so.0" () As IntPtr
    Private Declare Ansi Sub MediaInfoA_Delete Lib "libmediainfo.so.0" (ByVal Handle As IntPtr)
    Private Declare Ansi Function MediaInfoA_Open Lib "libmediainfo.so.0" (ByVal Handle As IntPtr, ByVal FileName As String) As IntPtr
    Private Declare Ansi Sub MediaInfoA_Close Lib "libmediainfo.so.0" (ByVal Handle As IntPtr)
    Private Declare Ansi Function MediaInfoA_Option Lib "libmediainfo.so.0" (ByVal Handle As IntPtr, ByVal Opt As String, ByVal Value As String) As IntPtr
    Private Declare Ansi Function MediaInfoA_Inform Lib "libmediainfo.so.0" (ByVal Handle As IntPtr, ByVal Reserved As IntPtr) As IntPtr
    Private Declare Ansi Function MediaInfoA_Count_Get Lib "libmediainfo.so.0" (ByVal Handle As IntPtr, ByVal Kind As IntPtr, ByVal Number As IntPtr) As IntPtr
    Private Declare Ansi Function MediaInfoA_Get Lib "libmediainfo.so.0" (ByVal Handle As IntPtr, ByVal Kind As IntPtr, ByVal Number As IntPtr, ByVal Parameter As String, ByVal Info As IntPtr, ByVal Search As IntPtr) As IntPtr

    Private Handle As IntPtr

    Public Sub New()
        ' The library's own wrapper sets no options when it is created, whereas this stub's
        ' constructor also sets CharSet and LineSeparator, so every report it returns has CR LF
        ' line ends.
        Handle = MediaInfoA_New()
        ' The callers split the reports on vbCr, as MediaInfo writes them on Windows.
        Option_("CharSet", "UTF-8")
        Option_("LineSeparator", vbCrLf)
    End Sub

    Protected Overrides Sub Finalize()
        MediaInfoA_Delete(Handle)
    End Sub

    Public Function Open(ByVal FileName As String) As Integer
        Return MediaInfoA_Open(Handle, FileName).ToInt32()
    End Function

    Public Sub Close()
        MediaInfoA_Close(Handle)
    End Sub

    Public Function Option_(ByVal Opt As String, ByVal Value As String) As String
        Return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(MediaInfoA_Option(Handle, Opt, Value))
    End Function

    Public Function Inform() As String
        Return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(MediaInfoA_Inform(Handle, IntPtr.Zero))
    End Function

    Public Function Count_Get(ByVal Kind As StreamKind, ByVal Number As Integer) As Integer
        Return MediaInfoA_Count_Get(Handle, New IntPtr(Kind), New IntPtr(Number)).ToInt32()
    End Function

    Public Function Get_(ByVal Kind As StreamKind, ByVal Number As Integer, ByVal Parameter As String, ByVal Info As InfoKind, ByVal Search As InfoKind) As String
        Return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(MediaInfoA_Get(Handle, New IntPtr(Kind), New IntPtr(Number), Parameter, New IntPtr(Info), New IntPtr(Search)))
    End Function
End Class
