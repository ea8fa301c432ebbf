' Stand-in for the Windows shell's COM library Shell32: the shell object ("Shell.Application"), folders,
' their items and shell links. A shortcut file here is a small text file that keeps the link's target,
' description, arguments and working folder.
Namespace Shell32
    <Runtime.InteropServices.ProgId("Shell.Application")>
    Public Class Shell
        Public Function [NameSpace](ByVal folder As Object) As Folder
            Return New Folder(CStr(folder))
        End Function
    End Class

    Public Class Folder
        Private ReadOnly path As String
        Public Sub New(ByVal path As String)
            Me.path = path
        End Sub
        Public Function Items() As FolderItems
            Return New FolderItems(path)
        End Function
    End Class

    Public Class FolderItems
        Private ReadOnly folder As String
        Public Sub New(ByVal folder As String)
            Me.folder = folder
        End Sub
        ''' <summary>The item of that name, or Nothing when the folder holds none.</summary>
        Public Function Item(ByVal name As Object) As FolderItem
            Dim full As String = IO.Path.Combine(folder, CStr(name))
            If Not IO.File.Exists(full) AndAlso Not IO.Directory.Exists(full) Then Return Nothing
            Return New FolderItem(full)
        End Function
    End Class

    Public Class FolderItem
        Public ReadOnly Property Path As String
        Public Sub New(ByVal path As String)
            Me.Path = path
        End Sub
        Public ReadOnly Property GetLink As Object
            Get
                Return New ShellLinkObject(Path)
            End Get
        End Property
    End Class

    Public Class ShellLinkObject
        Public Property Path As String = ""
        Public Property Description As String = ""
        Public Property Arguments As String = ""
        Public Property WorkingDirectory As String = ""

        ''' <summary>Reads the shortcut file; an empty file is a link with no target yet.</summary>
        Public Sub New(ByVal file As String)
            For Each line As String In IO.File.ReadAllLines(file)
                Dim eq As Integer = line.IndexOf("="c)
                If eq < 0 Then Continue For
                Dim value As String = line.Substring(eq + 1)
                Select Case line.Substring(0, eq)
                    Case "Target" : Path = value
                    Case "Description" : Description = value
                    Case "Arguments" : Arguments = value
                    Case "WorkingDirectory" : WorkingDirectory = value
                End Select
            Next
        End Sub

        Public ReadOnly Property Target As FolderItem
            Get
                Return New FolderItem(Path)
            End Get
        End Property

        Public Sub Save(ByVal file As Object)
            IO.File.WriteAllLines(CStr(file), {"[Shortcut]", "Target=" & Path, "Description=" & Description, "Arguments=" & Arguments, "WorkingDirectory=" & WorkingDirectory})
        End Sub
    End Class
End Namespace
