Imports ReturnUtility

''' <summary>
''' Each test archives files under a fresh temp folder and registers job "j". It then runs the
''' return utility to bring the archive back into the live folder.
''' </summary>
Public Class ReturnUtilityTests
    ''' <summary>Starts the return of job "j" from Form1, as a user does, and waits for its end.</summary>
    Private Shared Function ReturnFiles(Optional ByVal filter As String = "") As Form1
        ' The act fills the job and the optional filter folder and clicks start. Run closes Form1
        ' once returnobj reports "Finished". The empty default filter returns the whole archive.
        Return Dialogs.Run(Function() New Form1,
                           Sub(f)
                               f.cmb_job.Text = "j"
                               f.txt_filter.Text = filter
                               f.btn_start.PerformClick()
                           End Sub,
                           Function(f) f.returnobj IsNot Nothing AndAlso f.returnobj.status = "Finished")
    End Function

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Public Sub PlainReturn_BringsFilesBackAndKeepsDifferingCopies(ByVal type As Integer)
        Using server As New SqlServer(True)
            Dim root As String = server.Folder.ToLower
            ' The same stamp on both copies of same.txt makes them match on time. diff.txt gets
            ' the stamp only on its archived copy, so its two copies differ.
            Dim stamp As New Date(2021, 3, 4, 5, 6, 7)
            Jobs.Write(root & "/arch/a/new.txt", "new")
            Jobs.Write(root & "/arch/a/sub/deep.txt", "deep")
            Jobs.Write(root & "/arch/a/same.txt", "same")
            Jobs.Write(root & "/live/a/same.txt", "SAME")
            Jobs.Write(root & "/arch/a/diff.txt", "archived")
            Jobs.Write(root & "/live/a/diff.txt", "live")
            For Each f As String In {"/arch/a/same.txt", "/live/a/same.txt", "/arch/a/diff.txt"}
                IO.File.SetLastWriteTime(root & f, stamp)
            Next
            Jobs.Add("j", root & "/live/a", root & "/arch/a", root & "/arch", type, "")
            ReturnFiles()
            Assert.Equal("new", IO.File.ReadAllText(root & "/live/a/new.txt"))
            Assert.Equal("deep", IO.File.ReadAllText(root & "/live/a/sub/deep.txt"))
            ' same.txt keeps its live text "SAME" and gets no (1) copy. Both copies carry the same
            ' time, so the archived one counts as the same file even though the contents differ.
            Assert.Equal("SAME", IO.File.ReadAllText(root & "/live/a/same.txt"))
            Assert.False(IO.File.Exists(root & "/live/a/same(1).txt"))
            Assert.Equal("live", IO.File.ReadAllText(root & "/live/a/diff.txt"))
            ' The two copies of diff.txt differ in time, so the archived one is kept beside the
            ' live one as diff(1).txt.
            Assert.Equal("archived", IO.File.ReadAllText(root & "/live/a/diff(1).txt"))
            ' The kept copy also keeps its archived write time, here the stamp set above.
            Assert.Equal(stamp, IO.File.GetLastWriteTime(root & "/live/a/diff(1).txt"))
            ' Once every file is back, the job's archive folder is removed.
            Assert.False(IO.Directory.Exists(root & "/arch/a"))
            ' The utility shows a "Return Files" box before its "Return Complete" box, and Dialogs
            ' records both in that order.
            Assert.Equal({"Return Files", "Return Complete"}, Dialogs.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub FolderShortcut_GoesOnceTheArchiveFolderIsEmpty()
        Using server As New SqlServer(True)
            Dim root As String = server.Folder.ToLower
            Jobs.Write(root & "/arch/a/f1.txt", "one")
            Jobs.Write(root & "/arch/a/f2.txt", "two")
            ' With type 2 and archive text "archived", returning every file must also remove the
            ' folder shortcut from the live folder.
            Jobs.Write(root & "/live/a/archived.lnk", "")
            Jobs.Add("j", root & "/live/a", root & "/arch/a", root & "/arch", 2, "archived")
            ReturnFiles()
            Assert.Equal("two", IO.File.ReadAllText(root & "/live/a/f2.txt"))
            Assert.False(IO.File.Exists(root & "/live/a/archived.lnk"))
        End Using
    End Sub

    <Fact>
    Public Sub FileShortcut_GoesWithItsArchivedFile()
        Using server As New SqlServer(True)
            Dim root As String = server.Folder.ToLower
            Jobs.Write(root & "/arch/a/f1.txt", "one")
            ' Type 3 keeps a .lnk beside the live name of each archived file, so returning f1.txt
            ' must delete f1.txt.lnk.
            Jobs.Write(root & "/live/a/f1.txt.lnk", "")
            Jobs.Add("j", root & "/live/a", root & "/arch/a", root & "/arch", 3, "")
            ReturnFiles()
            Assert.Equal("one", IO.File.ReadAllText(root & "/live/a/f1.txt"))
            Assert.False(IO.File.Exists(root & "/live/a/f1.txt.lnk"))
        End Using
    End Sub

    <Fact>
    Public Sub SymbolicLink_IsReplacedByTheFileUnderItsOwnName()
        Using server As New SqlServer(True)
            Dim root As String = server.Folder.ToLower
            Jobs.Write(root & "/arch/a/f1.txt", "one")
            IO.Directory.CreateDirectory(root & "/live/a")
            ' The link already holds the live name f1.txt. The returned file must take its place
            ' rather than land as f1(1).txt.
            Call New Mono.Unix.UnixFileInfo(root & "/arch/a/f1.txt").CreateSymbolicLink(root & "/live/a/f1.txt")
            Jobs.Add("j", root & "/live/a", root & "/arch/a", root & "/arch", 4, "")
            ReturnFiles()
            ' IsNotType confirms the entry at that path is now a regular file and not a symbolic
            ' link.
            Assert.IsNotType(Of Mono.Unix.UnixSymbolicLinkInfo)(Mono.Unix.UnixFileSystemInfo.GetFileSystemEntry(root & "/live/a/f1.txt"))
            Assert.Equal("one", IO.File.ReadAllText(root & "/live/a/f1.txt"))
            Assert.False(IO.File.Exists(root & "/live/a/f1(1).txt"))
        End Using
    End Sub

    <Fact>
    Public Sub FilterFolder_OnlyFoldersUnderItGiveBack()
        Using server As New SqlServer(True)
            Dim root As String = server.Folder.ToLower
            Jobs.Write(root & "/arch/a/top.txt", "top")
            Jobs.Write(root & "/arch/a/keep/k.txt", "k")
            Jobs.Write(root & "/arch/a/keep/back/b.txt", "b")
            Jobs.Add("j", root & "/live/a", root & "/arch/a", root & "/arch", 0, "")
            ' The filter names a folder inside the archive, and only that folder and what is below
            ' it come back. Here b.txt returns, while top.txt and keep/k.txt stay archived.
            ReturnFiles(root & "/arch/a/keep/back")
            Assert.Equal("b", IO.File.ReadAllText(root & "/live/a/keep/back/b.txt"))
            Assert.True(IO.File.Exists(root & "/arch/a/top.txt"))
            Assert.True(IO.File.Exists(root & "/arch/a/keep/k.txt"))
            Assert.False(IO.File.Exists(root & "/live/a/top.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub FileThatCannotComeBack_ShowsErrorsAndStays()
        Using server As New SqlServer(True)
            Dim root As String = server.Folder.ToLower
            Jobs.Write(root & "/arch/a/sub/f1.txt", "one")
            ' A file named sub stands where the returned file needs a folder, so the return of
            ' f1.txt fails.
            Jobs.Write(root & "/live/a/sub", "a file where the folder should be")
            Jobs.Add("j", root & "/live/a", root & "/arch/a", root & "/arch", 0, "")
            ReturnFiles()
            ' The failure raises two "Return Error" boxes between the start and end boxes, and the
            ' run still completes.
            Assert.Equal({"Return Files", "Return Error", "Return Error", "Return Complete"}, Dialogs.Captions)
            ' The file that could not come back stays in the archive.
            Assert.True(IO.File.Exists(root & "/arch/a/sub/f1.txt"))
        End Using
    End Sub
End Class
