' Stand-in for the symbolic-link helper library that MigrateUtility calls: real symbolic links through
' Mono.Posix (Mono.Unix).
Imports Mono.Unix

Namespace LansaVikSymLinkClass
    Public Class UtilityClass
        Private Shared Function UnixPath(ByVal path As String) As String
            Return path.Replace("\"c, "/"c)
        End Function

        ''' <summary>Makes link a symbolic link to target.</summary>
        Public Sub CreateSymLink(ByVal link As String, ByVal target As String)
            Dim info As New UnixFileInfo(UnixPath(target))
            info.CreateSymbolicLink(UnixPath(link))
        End Sub

        ''' <summary>Puts the access and write times of source on the link itself.</summary>
        Public Sub CopyDates(ByVal source As String, ByVal link As String)
            Dim times As New IO.FileInfo(UnixPath(source))
            Dim tv(1) As Mono.Unix.Native.Timeval
            tv(0).tv_sec = Mono.Unix.Native.NativeConvert.FromDateTime(times.LastAccessTime)
            tv(1).tv_sec = Mono.Unix.Native.NativeConvert.FromDateTime(times.LastWriteTime)
            UnixMarshal.ThrowExceptionForLastErrorIf(Mono.Unix.Native.Syscall.lutimes(UnixPath(link), tv))
        End Sub

        ''' <summary>The path that the symbolic link points at.</summary>
        Public Function GetSymlinkTarget(ByVal link As String) As String
            Return New UnixSymbolicLinkInfo(UnixPath(link)).ContentsPath
        End Function
    End Class
End Namespace
