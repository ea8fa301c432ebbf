Imports MigrateUtility

''' <summary>
''' Each test builds an archive tree under a fresh temp folder and registers job "j" with live,
''' archive and archive-root paths inside it. It then migrates the archive root to a new folder.
''' </summary>
Public Class MigrateUtilityTests
    ''' <summary>Starts the migration of job "j" to newroot from Form1, as a user does, and waits for its end.</summary>
    Private Shared Function Migrate(ByVal newroot As String) As Form1
        ' The act runs once Form1 is shown and fills the job and new-root fields, then clicks the
        ' button, as a user would.
        Return Dialogs.Run(Function() New Form1,
                           Sub(f)
                               f.cmb_job.Text = "j"
                               f.txt_newroot.Text = newroot
                               ' Run polls until migrateobj exists, its current item is back to
                               ' "None" and its status reads "Finished", and only then closes the
                               ' form.
                               f.btn_return.PerformClick()
                           End Sub,
                           Function(f) f.migrateobj IsNot Nothing AndAlso f.migrateobj.currentitem = "None" AndAlso f.migrateobj.status = "Finished")
    End Function

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Public Sub PlainMove_MovesTreeSavesJobAndLogs(ByVal type As Integer)
        ' Passing True attaches both databases, so the utility can read and update job "j".
        Using server As New SqlServer(True)
            Dim root As String = server.Folder.ToLower
            Jobs.Write(root & "/arch/a/f1.txt", "one")
            Jobs.Write(root & "/arch/a/sub/f2.txt", "two")
            ' Types 0 and 1 are both expected to move the archive tree as it stands, with no links
            ' in the live folder.
            Jobs.Add("j", root & "/live/a", root & "/arch/a", root & "/arch", type, "")
            Migrate(root & "/new")
            Assert.Equal("one", IO.File.ReadAllText(root & "/new/a/f1.txt"))
            Assert.Equal("two", IO.File.ReadAllText(root & "/new/a/sub/f2.txt"))
            Assert.False(IO.Directory.Exists(root & "/arch/a"))
            ' After the move the job row is rewritten. The archive location becomes the new root,
            ' and the destination becomes the new root plus the job's own subfolder, here root/new
            ' plus /a.
            Assert.Equal(root & "/new", Jobs.Row("j")("Job_ArchiveLocation"))
            Assert.Equal(root & "/new/a", Jobs.Row("j")("Job_Destinations"))
            ' The utility writes Migratelog.html into the install folder, which SqlServer
            ' registered as INSTLOC.
            Assert.Contains("Starting Migration Process:j", IO.File.ReadAllText(server.InstallFolder & "/Migratelog.html"))
            Assert.Equal({"Migration Complete"}, Dialogs.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub FolderShortcut_PointsAtNewFolder()
        Using server As New SqlServer(True)
            Dim root As String = server.Folder.ToLower
            Jobs.Write(root & "/arch/a/f1.txt", "one")
            ' With type 2 and archive text "archived", the live folder holds one shortcut named
            ' after that text, pointing at the archived folder.
            Jobs.Write(root & "/live/a/archived.lnk", "")
            Jobs.Add("j", root & "/live/a", root & "/arch/a", root & "/arch", 2, "archived")
            Dim form = Migrate(root & "/new")
            ' get_shortcut_target reads the shortcut back through the utility itself, so the check
            ' does not depend on how the shortcut is stored.
            Assert.Equal(root & "/new/a", form.migrateobj.get_shortcut_target(root & "/live/a/archived.lnk"))
        End Using
    End Sub

    <Fact>
    Public Sub FileShortcuts_PointAtMovedFiles()
        Using server As New SqlServer(True)
            Dim root As String = server.Folder.ToLower
            Jobs.Write(root & "/arch/a/f1.txt", "one")
            ' This file shortcut is a plain text file with a Target line, which the migration must
            ' rewrite to the moved file's path.
            Jobs.Write(root & "/live/a/f1.txt.lnk", "[Shortcut]" & vbLf & "Target=" & root & "/arch/a/f1.txt")
            Jobs.Add("j", root & "/live/a", root & "/arch/a", root & "/arch", 3, "")
            Dim form = Migrate(root & "/new")
            ' Backslashes are turned into slashes because the target can come back in Windows
            ' form.
            Assert.Equal(root & "/new/a/f1.txt", CStr(form.migrateobj.get_shortcut_target(root & "/live/a/f1.txt.lnk")).Replace("\", "/"))
            Assert.Equal({"Migration Complete"}, Dialogs.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub SymbolicLinks_PointAtMovedFilesWithTheirTimes()
        Using server As New SqlServer(True)
            Dim root As String = server.Folder.ToLower
            Jobs.Write(root & "/arch/a/f1.txt", "one")
            IO.File.SetLastWriteTime(root & "/arch/a/f1.txt", New Date(2020, 5, 6, 7, 8, 9))
            IO.Directory.CreateDirectory(root & "/live/a")
            ' Type 4 jobs keep symbolic links in the live folder pointing at the archived files.
            Call New Mono.Unix.UnixFileInfo(root & "/arch/a/f1.txt").CreateSymbolicLink(root & "/live/a/f1.txt")
            Jobs.Add("j", root & "/live/a", root & "/arch/a", root & "/arch", 4, "")
            Migrate(root & "/new")
            Dim link As New Mono.Unix.UnixSymbolicLinkInfo(root & "/live/a/f1.txt")
            Assert.Equal(root & "/new/a/f1.txt", link.ContentsPath)
            ' The recreated link must carry the original file's write time, here the time set on
            ' f1.txt above.
            Assert.Equal(New Date(2020, 5, 6, 7, 8, 9), link.LastWriteTime)
        End Using
    End Sub

    <Fact>
    Public Sub ErrorLimit_StopsAndKeepsTheJob()
        Using server As New SqlServer(True)
            Dim root As String = server.Folder.ToLower
            ' All 30 destination files already exist, so every move fails and the error count
            ' keeps rising until the utility stops.
            For i As Integer = 1 To 30
                Jobs.Write(root & "/arch/a/f" & i & ".txt", "archived")
                Jobs.Write(root & "/new/a/f" & i & ".txt", "in the way")
            Next
            Jobs.Add("j", root & "/live/a", root & "/arch/a", root & "/arch", 0, "")
            Migrate(root & "/new")
            Assert.Equal({"Error Limit Reached"}, Dialogs.Captions)
            ' Reaching the limit leaves the job row and all 30 archived files untouched. Only the
            ' error lines in the log record the attempt.
            Assert.Equal(root & "/arch", Jobs.Row("j")("Job_ArchiveLocation"))
            Assert.Equal(30, IO.Directory.GetFiles(root & "/arch/a").Length)
            Assert.Contains("Error - ", IO.File.ReadAllText(server.InstallFolder & "/Migratelog.html"))
        End Using
    End Sub
End Class
