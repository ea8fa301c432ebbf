' Stand-in for the long-path file library Delimon.Win32.IO, which is not served: the members that the
' utilities call, each handed on to System.IO.
Namespace Delimon.Win32.IO
    <Flags>
    Public Enum FileAttributes
        [ReadOnly] = 1
        Hidden = 2
        System = 4
        Directory = 16
        Archive = 32
        Normal = 128
        ReparsePoint = 1024
    End Enum

    Public NotInheritable Class Directory
        Public Shared Function Exists(ByVal path As String) As Boolean
            Return Global.System.IO.Directory.Exists(path)
        End Function
        Public Shared Function GetFiles(ByVal path As String) As String()
            Return Global.System.IO.Directory.GetFiles(path)
        End Function
        Public Shared Function GetDirectories(ByVal path As String) As String()
            Return Global.System.IO.Directory.GetDirectories(path)
        End Function
        Public Shared Sub CreateDirectory(ByVal path As String)
            Global.System.IO.Directory.CreateDirectory(path)
        End Sub
        Public Shared Sub Delete(ByVal path As String, ByVal recursive As Boolean)
            Global.System.IO.Directory.Delete(path, recursive)
        End Sub
    End Class

    Public NotInheritable Class File
        Public Shared Function Exists(ByVal path As String) As Boolean
            Return Global.System.IO.File.Exists(path)
        End Function
        Public Shared Sub Move(ByVal source As String, ByVal destination As String)
            Global.System.IO.File.Move(source, destination)
        End Sub
        Public Shared Sub Copy(ByVal source As String, ByVal destination As String, ByVal overwrite As Boolean)
            Global.System.IO.File.Copy(source, destination, overwrite)
        End Sub
        Public Shared Sub Delete(ByVal path As String)
            Global.System.IO.File.Delete(path)
        End Sub
        Public Shared Sub WriteAllBytes(ByVal path As String, ByVal bytes As Byte())
            Global.System.IO.File.WriteAllBytes(path, bytes)
        End Sub
        Public Shared Function GetAttributes(ByVal path As String) As FileAttributes
            Return CType(Global.System.IO.File.GetAttributes(path), FileAttributes)
        End Function
        Public Shared Sub SetAttributes(ByVal path As String, ByVal attributes As FileAttributes)
            Global.System.IO.File.SetAttributes(path, CType(attributes, Global.System.IO.FileAttributes))
        End Sub
    End Class

    Public NotInheritable Class Path
        Public Shared Function GetDirectoryName(ByVal path As String) As String
            Return Global.System.IO.Path.GetDirectoryName(path)
        End Function
        Public Shared Function GetFileName(ByVal path As String) As String
            Return Global.System.IO.Path.GetFileName(path)
        End Function
    End Class

    Public Class FileInfo
        Private ReadOnly info As Global.System.IO.FileInfo
        Public Sub New(ByVal path As String)
            info = New Global.System.IO.FileInfo(path)
        End Sub
        Public ReadOnly Property Length As Long
            Get
                Return info.Length
            End Get
        End Property
        Public Property LastWriteTime As Date
            Get
                Return info.LastWriteTime
            End Get
            Set(ByVal value As Date)
                info.LastWriteTime = value
            End Set
        End Property
        Public Property LastAccessTime As Date
            Get
                Return info.LastAccessTime
            End Get
            Set(ByVal value As Date)
                info.LastAccessTime = value
            End Set
        End Property
    End Class
End Namespace
