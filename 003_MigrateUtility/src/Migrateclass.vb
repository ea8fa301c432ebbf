' Moves the files under a set of archive folders to a new archive root and, depending on the
' migration type, replaces what sits in the matching live folders with shortcuts or symbolic links
' that point at the moved files. startjob drives the run: it picks a resource set, opens an HTML
' log under the install location, walks each archive/live folder pair through the recursive
' new_folder, and then writes the new root and destination list back to the scheduled-job row. The
' shared errorcount and run fields tie the pieces together: each counted failure raises
' errorcount, and once it reaches maxerrors run turns False, which stops further folder work and
' skips the database update. The log helpers share one writer, so they have to be called in the
' order startlog, writelog, endlog.
Imports Delimon.Win32
Imports Delimon.Win32.IO
Imports System.Globalization
Public Class MigrateClass
    ''' <summary>
    ''' Owning form; startjob reads its dataset and table adapter and switches its buttons at the
    ''' end, so it must be set before startjob is called.
    ''' </summary>
    Public openedby As Form1
    Public jobname As String = ""
    Public status As String = "Idle"
    Public currentitem As String = "None"
    ''' <summary>
    ''' Used as a parallel pair with livefolders: entry i of archivefolders is processed together
    ''' with entry i of livefolders, so livefolders needs at least as many entries.
    ''' </summary>
    Public archivefolders As Array
    Public livefolders As Array
    ''' <summary>
    ''' Chooses the per-file action in new_folder: 0, 1 and 2 only move the file (2 also replaces a
    ''' folder shortcut once the folder is empty), 3 moves it and replaces a per-file .lnk shortcut,
    ''' 4 moves it and replaces a symbolic link. Any other value moves nothing, but the folder is
    ''' still recursed and removed if empty.
    ''' </summary>
    Public migratetype As Integer
    ''' <summary>
    ''' Each new archive folder path is built by replacing oldarchiveroot with newarchiveroot inside
    ''' the lower-cased archive folder path.
    ''' </summary>
    Public newarchiveroot As String = ""
    Public oldarchiveroot As String = ""
    ''' <summary>
    ''' Base name of the folder shortcut that type 2 replaces, giving livefolder\archivetext.lnk.
    ''' </summary>
    Public archivetext As String = ""
    Public instloc As String = ""
    Public logfile As String = ""
    Private writestream As System.IO.StreamWriter
    ''' <summary>
    ''' When errorcount reaches this value, run is set to False.
    ''' </summary>
    Public maxerrors As Integer = 30
    Dim errorcount = 0
    ''' <summary>
    ''' Nothing in this class sets it back to True, so one stop ends the rest of the run, including
    ''' the database update.
    ''' </summary>
    Dim run As Boolean = True
    Dim resmgr As System.Resources.ResourceManager

    Public Sub startjob()
        Dim i As Integer
        Dim sqlfolderstring As String

        Dim currentculture As String = CultureInfo.CurrentCulture.ToString()
        ' Names are compared exactly. "zh-CHT", "zh-TW", "zh-MO" and "zh-HK" select the Traditional
        ' resource set, the other listed Chinese cultures select the Simplified one, and every other
        ' culture falls back to en-GB.
        If currentculture.Equals("zh-CHT") Then
            resmgr = New System.Resources.ResourceManager("MigrateUtility.Resource_zh-Hant", System.Reflection.Assembly.GetExecutingAssembly())
        ElseIf currentculture.Equals("zh-CHS") Then
            resmgr = New System.Resources.ResourceManager("MigrateUtility.Resource_zh-Hans", System.Reflection.Assembly.GetExecutingAssembly())
        ElseIf currentculture.Equals("zh-TW") Then
            resmgr = New System.Resources.ResourceManager("MigrateUtility.Resource_zh-Hant", System.Reflection.Assembly.GetExecutingAssembly())
        ElseIf currentculture.Equals("zh-ST") Then
            resmgr = New System.Resources.ResourceManager("MigrateUtility.Resource_zh-Hans", System.Reflection.Assembly.GetExecutingAssembly())
        ElseIf currentculture.Equals("zh-MO") Then
            resmgr = New System.Resources.ResourceManager("MigrateUtility.Resource_zh-Hant", System.Reflection.Assembly.GetExecutingAssembly())
        ElseIf currentculture.Equals("zh-HK") Then
            resmgr = New System.Resources.ResourceManager("MigrateUtility.Resource_zh-Hant", System.Reflection.Assembly.GetExecutingAssembly())
        ElseIf currentculture.Equals("zh-CN") Then
            resmgr = New System.Resources.ResourceManager("MigrateUtility.Resource_zh-Hans", System.Reflection.Assembly.GetExecutingAssembly())
        Else
            resmgr = New System.Resources.ResourceManager("MigrateUtility.Resource_en-GB", System.Reflection.Assembly.GetExecutingAssembly())
        End If


        ' Falls back to the given default path when the registry value is absent; the log file is
        ' created in this folder.
        instloc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "INSTLOC", "C:\Program Files\LansaVik\Archive Manager v3")
        logfile = instloc & "\Migratelog.html"

        status = resmgr.GetString("String9")

        ' Must run before any writelog call, because it creates the writer those calls use.
        startlog()
        i = 0
        sqlfolderstring = ""
        ' Example: archive folder "D:\Old\Sales" with roots "D:\Old" to "E:\New" gives
        ' "e:\new\sales". Replace works on every occurrence, not only a leading one, and the whole
        ' result is lower case.
        Do Until i >= archivefolders.Length
            ' After two folders the string reads ";e:\new\sales;e:\new\hr"; the leading separator
            ' is removed before saving.
            sqlfolderstring = sqlfolderstring & ";" & (archivefolders(i).ToString().ToLower.Replace(oldarchiveroot.ToLower, newarchiveroot.ToLower))
            new_folder(archivefolders(i), livefolders(i), (archivefolders(i).ToString.ToLower.Replace(oldarchiveroot.ToLower, newarchiveroot.ToLower)))
            i = i + 1
        Loop

        ' The job row is only updated if no stop was triggered during the folder walk.
        If run.Equals(True) Then
            ' A job row that is gone or an update that fails is logged and counted as an error, so
            ' the log is still closed and the result box says that errors occurred.
            Try
                Dim rows As DataRow
                rows = openedby.AMDBv3DataSet.JOBS_SCHEDULED.Rows.Find(jobname)
                rows("Job_ArchiveLocation") = newarchiveroot
                ' Each entry was prefixed with ";", so removing the first character leaves "a;b;c".
                rows("Job_Destinations") = sqlfolderstring.Remove(0, 1)
                rows.EndEdit()
                openedby.JOBS_SCHEDULEDTableAdapter.Update(openedby.AMDBv3DataSet.JOBS_SCHEDULED)
            Catch ex As Exception
                errorcount = errorcount + 1
                writelog(ex.Message)
            End Try
        End If

        ' When run is False the first branch is taken whatever errorcount is. With run True, a
        ' zero count shows the String16/String17 pair and a positive count shows the
        ' String18/String19 pair.
        If run.Equals(False) Then
            MessageBox.Show(resmgr.GetString("String10"), resmgr.GetString("String11"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf run.Equals(False) And errorcount > 0 Then
            MessageBox.Show(resmgr.GetString("String12"), resmgr.GetString("String13"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf run.Equals(False) And errorcount = 0 Then
            MessageBox.Show(resmgr.GetString("String14"), resmgr.GetString("String15"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf run.Equals(True) And errorcount = 0 Then
            MessageBox.Show(resmgr.GetString("String16"), resmgr.GetString("String17"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf run.Equals(True) And errorcount > 0 Then
            MessageBox.Show(resmgr.GetString("String18"), resmgr.GetString("String19"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' Writes the completion time and closes the shared writer; later writelog calls would go
        ' to the event log instead.
        endlog()
        status = resmgr.GetString("String20")
        currentitem = resmgr.GetString("String21")
        ' Lets the user return to the form once the job has finished.
        openedby.btn_close.Enabled = False
        openedby.btn_return.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns a file name that is not yet in use by putting "(n)" before the extension. Example:
    ''' if "C:\a\report.txt" and "C:\a\report(1).txt" both exist, the result is
    ''' "C:\a\report(2).txt". A name that does not exist is returned unchanged.
    ''' </summary>
    Private Function alternate_name(ByVal filename As String)
        Dim alternate As String = ""
        Dim dirname As String
        Dim dot As Integer = 0
        Dim ext As String = ""
        Dim pathname As String
        Dim i As Integer

        dirname = IO.Path.GetDirectoryName(filename)
        i = 1
        pathname = ""
        If File.Exists(filename) Then

            pathname = IO.Path.GetFileName(filename)
            dot = pathname.LastIndexOf(".")
            ' With no dot, or only a leading dot as in ".profile", the whole name counts as the
            ' stem and the counter goes at the end, for example ".profile(1)".
            If Not dot.Equals(-1) And Not dot.Equals(0) Then
                ' ext keeps its dot, so "report.txt" splits into "report" and ".txt".
                ext = pathname.Remove(0, dot)
                pathname = pathname.Remove(dot, pathname.Length - dot)
                alternate = dirname & "\" & pathname & "(" & i & ")" & ext

                Do While File.Exists(alternate)
                    i = i + 1
                    alternate = dirname & "\" & pathname & "(" & i & ")" & ext
                Loop
            Else
                alternate = dirname & "\" & pathname & "(" & i & ")"

                Do While File.Exists(alternate)
                    i = i + 1
                    alternate = dirname & "\" & pathname & "(" & i & ")"
                Loop
            End If
        Else
            alternate = filename
        End If

        Return alternate
    End Function

    ''' <summary>
    ''' Opens the log with append set to False, so each run overwrites the previous log. If opening
    ''' fails, the error goes to the Windows event log with event id 1051 and writestream stays
    ''' unset.
    ''' </summary>
    Private Sub startlog()

        Try
            writestream = New System.IO.StreamWriter(logfile, False)
            writestream.WriteLine("Starting Migration Process:" & jobname)
            writestream.Flush()
            ' The log is read as HTML, so "<br>" gives the line breaks.
            writestream.WriteLine("Start Time:" & Date.Now.ToString & "<br>")
            writestream.Flush()

        Catch ex As Exception
            EventLog.WriteEntry("Archive Manager", "Migrate Utility - Error initiating logfile. " & ex.Message, EventLogEntryType.Error, 1051)
        End Try
    End Sub

    ''' <summary>
    ''' Flushes after every line so that what was already logged stays on disk if the run stops part
    ''' way. A write failure is sent to the event log and is not added to errorcount.
    ''' </summary>
    Private Sub writelog(ByVal Text As String)
        Try
            writestream.WriteLine(Text & "<br>")
            writestream.Flush()
        Catch ex As Exception
            EventLog.WriteEntry("Archive Manager", "Migrate Utility - Error writing to logfile. " & ex.Message, EventLogEntryType.Error, 1051)
        End Try
    End Sub

    Private Sub endlog()
        Try
            writestream.WriteLine("Job Complete:" & Date.Now.ToString & "<br>")
            writestream.Flush()
            writestream.Close()

        Catch ex As Exception
            EventLog.WriteEntry("Archive Manager", "Migrate Utility - Error writing to logfile. " & ex.Message, EventLogEntryType.Error, 1051)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a .lnk file at the shortcut path that points at target, creating any missing parent
    ''' folders first.
    ''' </summary>
    Private Sub create_shortcut(ByVal shortcut As String, ByVal target As String)
        If Not Directory.Exists(Path.GetDirectoryName(shortcut)) Then
            Create_Folder_StepByStep(Path.GetDirectoryName(shortcut))
        End If

        ' An empty file is written first so that the shell folder listing contains an item with
        ' this name that can be opened as a link and filled in.
        File.WriteAllBytes(shortcut, New Byte() {})

        Dim sc As Shell32.Folder
        Dim shelllink As Shell32.FolderItem
        Dim shortcutfile As Shell32.ShellLinkObject
        Dim objShell As System.Object

        objShell = CreateObject("Shell.Application")
        sc = objShell.NameSpace(IO.Path.GetDirectoryName(shortcut))
        shelllink = sc.Items().Item(IO.Path.GetFileName(shortcut))
        shortcutfile = CType(shelllink.GetLink, Shell32.ShellLinkObject)

        shortcutfile.Path = target
        shortcutfile.Description = "Archived By Archive Manager"
        shortcutfile.Arguments = ""
        ' The working directory is the target's parent folder; for a folder target that is the
        ' folder above it.
        shortcutfile.WorkingDirectory = IO.Path.GetDirectoryName(target)

        shortcutfile.Save(shortcut)
    End Sub

    ''' <summary>
    ''' Opens the shortcut through the shell and returns the path it points to; type 3 uses this to
    ''' check a newly created shortcut.
    ''' </summary>
    Public Function get_shortcut_target(ByVal shortcutFilename As String)
        Dim shortcutfolder As Shell32.Folder
        Dim shelllink As Shell32.FolderItem
        Dim shortcutfile As Shell32.ShellLinkObject

        shortcutfolder = GetShell32NameSpaceFolder(IO.Path.GetDirectoryName(shortcutFilename))
        shelllink = shortcutfolder.Items().Item(IO.Path.GetFileName(shortcutFilename))
        shortcutfile = CType(shelllink.GetLink, Shell32.ShellLinkObject)

        Return shortcutfile.Target.Path
    End Function

    ''' <summary>
    ''' Calls NameSpace on a late-bound Shell.Application object through reflection and casts the
    ''' result to a shell folder.
    ''' </summary>
    Public Function GetShell32NameSpaceFolder(ByVal folder As Object) As Shell32.Folder
        Dim shellInstance As Object = CreateObject("Shell.Application")
        Dim shellAppType As Type = shellInstance.GetType
        Return CType(shellAppType.InvokeMember("NameSpace", Reflection.BindingFlags.InvokeMethod, Nothing, shellInstance, New Object() {folder}), Shell32.Folder)
    End Function

    ''' <summary>
    ''' Walks up from Dest and collects every missing folder until it reaches one that exists, then
    ''' creates them from the top down. Example: Dest "E:\new\a\b" with only "E:\new" present
    ''' collects "E:\new\a\b" and "E:\new\a", then creates "E:\new\a" first. It returns False and
    ''' logs the error without raising errorcount.
    ''' </summary>
    Private Function Create_Folder_StepByStep(ByVal Dest As String)
        Dim ListeDir As New ArrayList
        Dim DirNow As String = Dest
        Dim created As Boolean = True
        While Not Directory.Exists(DirNow) = True
            ListeDir.Add(DirNow)
            DirNow = Path.GetDirectoryName(DirNow)
        End While
        Dim i As Integer = ListeDir.Count - 1
        Try
            While i >= 0
                Directory.CreateDirectory(ListeDir.Item(i))
                i -= 1
            End While
        Catch ex As Exception
            created = False
            writelog("ERROR - Cannot create directory - " & Dest & " . " & ex.Message)
        End Try
        Return created
    End Function

    ''' <summary>
    ''' Processes one archive folder: handles each file according to migratetype, calls itself for
    ''' each subfolder, then deletes the archive folder if it ended up empty. The three path
    ''' arguments describe the same place in the archive, live and new trees.
    ''' </summary>
    Private Sub new_folder(ByVal archivefolder As String, ByVal livefolder As String, ByVal newarchivefolder As String)

        Dim filearray As String()
        Dim directoryarray As String()

        Dim archivefile As String = ""
        Dim existingshortcutpath As String = ""
        Dim targetstring As String = ""
        Dim moved As Boolean = True
        Dim linkcreated As Boolean = True
        Dim linkdeleted As Boolean = True
        Dim linkvalid As Boolean = True

        ' Shows which folder is being processed through the public currentitem field.
        currentitem = archivefolder

        Dim fileslisted As Boolean = False
        ' A failed listing skips the file loop for this folder, but the subfolder listing below is
        ' still tried.
        Try
            filearray = Directory.GetFiles(archivefolder)
            fileslisted = True
        Catch TooLong As System.IO.PathTooLongException
            fileslisted = False
            errorcount = errorcount + 1

        Catch ex As Exception
            fileslisted = False
            errorcount = errorcount + 1
            writelog(ex.Message)
            If errorcount >= maxerrors Then
                run = False
            End If

        End Try


        If fileslisted.Equals(True) And run.Equals(True) Then
            For Each archivefile In filearray
                ' The flags are reset for each file so that one file's result does not affect the
                ' next.
                linkdeleted = True
                linkcreated = True
                linkvalid = True
                Select Case migratetype
                    Case 0
                        ' Files keep their own names and go into the mirrored folder under the new
                        ' root.
                        targetstring = newarchivefolder & "\" & Path.GetFileName(archivefile)
                        Try
                            If Not Directory.Exists(Path.GetDirectoryName(targetstring)) Then
                                Create_Folder_StepByStep(Path.GetDirectoryName(targetstring))
                            End If

                            File.Move(archivefile, targetstring)

                        Catch TooLong As System.IO.PathTooLongException
                            writelog("Warning - " & archivefile)
                            writelog(TooLong.Message)
                        Catch ex As Exception
                            errorcount = errorcount + 1
                            writelog("Error - " & archivefile)
                            writelog(ex.Message)
                            If errorcount >= maxerrors Then
                                run = False
                            End If
                        End Try

                    ' Does the same move as type 0.
                    Case 1
                        targetstring = newarchivefolder & "\" & Path.GetFileName(archivefile)
                        Try
                            If Not Directory.Exists(Path.GetDirectoryName(targetstring)) Then
                                Create_Folder_StepByStep(Path.GetDirectoryName(targetstring))
                            End If

                            File.Move(archivefile, targetstring)
                        Catch TooLong As System.IO.PathTooLongException
                            writelog("Warning - " & archivefile)
                            writelog(TooLong.Message)
                        Catch ex As Exception
                            errorcount = errorcount + 1
                            writelog("Error - " & archivefile)
                            writelog(ex.Message)
                            If errorcount >= maxerrors Then
                                run = False
                            End If
                        End Try
                    ' Moves the file the same way, then checks whether this was the last file in
                    ' the folder.
                    Case 2
                        targetstring = newarchivefolder & "\" & System.IO.Path.GetFileName(archivefile)
                        Try
                            If Not Directory.Exists(Path.GetDirectoryName(targetstring)) Then
                                Create_Folder_StepByStep(Path.GetDirectoryName(targetstring))
                            End If

                            File.Move(archivefile, targetstring)
                        Catch TooLong As System.IO.PathTooLongException
                            writelog("Warning - " & archivefile)
                            writelog(TooLong.Message)
                        Catch ex As Exception
                            errorcount = errorcount + 1
                            writelog("Error - " & archivefile)
                            writelog(ex.Message)
                            If errorcount >= maxerrors Then
                                run = False
                            End If
                        End Try

                        'check for remaining files
                        directoryarray = Directory.GetFiles(archivefolder)

                        If directoryarray.Length = 0 Then
                            ' The new shortcut points at the whole new archive folder, not at a
                            ' single file.
                            existingshortcutpath = livefolder & "\" & archivetext & ".lnk"
                            Try
                                ' Clearing the attributes first keeps a read-only or hidden
                                ' shortcut from blocking the delete.
                                File.SetAttributes(existingshortcutpath, FileAttributes.Normal)
                                File.Delete(existingshortcutpath)
                                create_shortcut(existingshortcutpath, newarchivefolder)
                            Catch TooLong As System.IO.PathTooLongException
                                writelog("Warning - " & archivefile)
                                writelog(TooLong.Message)
                            Catch ex As Exception
                                errorcount = errorcount + 1
                                writelog("Error - " & archivefile)
                                writelog(ex.Message)
                                If errorcount >= maxerrors Then
                                    run = False
                                End If
                            End Try
                        End If

                    ' Moves the file, then replaces its live-folder shortcut with one that points
                    ' at the new location and reads the new shortcut back to check it.
                    Case 3
                        targetstring = newarchivefolder & "\" & Path.GetFileName(archivefile)
                        Try
                            If Not System.IO.Directory.Exists(Path.GetDirectoryName(targetstring)) Then
                                Create_Folder_StepByStep(Path.GetDirectoryName(targetstring))
                            End If

                            File.Move(archivefile, targetstring)
                            moved = True
                        Catch TooLong As System.IO.PathTooLongException
                            writelog("Warning - " & archivefile)
                            writelog(TooLong.Message)

                        Catch ex As Exception
                            errorcount = errorcount + 1
                            moved = False
                            writelog("Error - " & archivefile)
                            writelog(ex.Message)
                            If errorcount >= maxerrors Then
                                run = False
                            End If

                        End Try

                        ' File.Exists confirms that the file actually arrived before its shortcut
                        ' is touched.
                        If moved.Equals(True) And File.Exists(targetstring) Then
                            ' The shortcut is named after the full file name plus ".lnk", for
                            ' example "report.pdf.lnk".
                            existingshortcutpath = livefolder & "\" & Path.GetFileName(archivefile) & ".lnk"
                            If File.Exists(existingshortcutpath) Then
                                Try
                                    File.SetAttributes(existingshortcutpath, FileAttributes.Normal)
                                    File.Delete(existingshortcutpath)
                                    linkdeleted = True
                                Catch TooLong As System.IO.PathTooLongException
                                    writelog("Warning - " & archivefile)
                                    writelog(TooLong.Message)

                                Catch ex As Exception
                                    errorcount = errorcount + 1
                                    linkdeleted = False
                                    writelog("Error deleting shortcut - " & existingshortcutpath)
                                    writelog(ex.Message)
                                    If errorcount >= maxerrors Then
                                        run = False
                                    End If

                                End Try
                            Else
                                linkdeleted = True
                            End If

                            ' A new shortcut is only written once the old one is gone, so an
                            ' undeletable shortcut is left as it was.
                            If linkdeleted.Equals(True) And Not File.Exists(existingshortcutpath) Then
                                Try
                                    create_shortcut(existingshortcutpath, targetstring)
                                Catch TooLong As System.IO.PathTooLongException
                                    writelog("Warning - " & archivefile)
                                    writelog(TooLong.Message)
                                Catch ex As Exception
                                    errorcount = errorcount + 1
                                    linkcreated = False
                                    writelog("Error creating shortcut - " & existingshortcutpath)
                                    writelog(ex.Message)
                                    If errorcount >= maxerrors Then
                                        run = False
                                    End If

                                End Try
                            End If

                            ' The target read back is compared with the expected path after
                            ' lower-casing and trimming both, so a difference only in case still
                            ' counts as a match.
                            If linkcreated.Equals(True) And linkdeleted.Equals(True) And File.Exists(existingshortcutpath) Then
                                Try
                                    If get_shortcut_target(existingshortcutpath).ToString.ToLower.Trim.Equals(targetstring.ToLower.Trim) Then
                                        linkvalid = True
                                    Else
                                        linkvalid = False
                                    End If
                                Catch TooLong As System.IO.PathTooLongException
                                    writelog("Warning - " & archivefile)
                                    writelog(TooLong.Message)
                                Catch ex As Exception
                                    errorcount = errorcount + 1
                                    linkvalid = False
                                    writelog("Error validating shortcut - " & existingshortcutpath)
                                    writelog(ex.Message)
                                    If errorcount >= maxerrors Then
                                        run = False
                                    End If

                                End Try
                            End If
                        End If

                    ' The live-folder entry has the same name as the file itself. It is only
                    ' deleted when it is a reparse point, so an ordinary file of that name is not
                    ' deleted here.
                    Case 4
                        targetstring = newarchivefolder & "\" & Path.GetFileName(archivefile)
                        existingshortcutpath = livefolder & "\" & Path.GetFileName(archivefile)
                        ' Masks the attributes so that the reparse bit is tested even when other
                        ' attribute bits are also set.
                        If File.Exists(existingshortcutpath) AndAlso (File.GetAttributes(existingshortcutpath) And FileAttributes.ReparsePoint) = FileAttributes.ReparsePoint Then
                            Try
                                File.SetAttributes(existingshortcutpath, FileAttributes.Normal)
                                File.Delete(existingshortcutpath)
                            Catch TooLong As System.IO.PathTooLongException
                                writelog("Warning - " & archivefile)
                                writelog(TooLong.Message)
                            Catch ex As Exception
                                errorcount = errorcount + 1
                                writelog("Error - " & existingshortcutpath)
                                writelog(ex.Message)
                                If errorcount >= maxerrors Then
                                    run = False
                                End If

                            End Try
                        End If

                        Try
                            If Not Directory.Exists(Path.GetDirectoryName(targetstring)) Then
                                Create_Folder_StepByStep(System.IO.Path.GetDirectoryName(targetstring))
                            End If

                            File.Move(archivefile, targetstring)
                            ' The link is created after the move so that it points at a file that
                            ' already exists, and the timestamps are copied from that file onto
                            ' the link afterwards.
                            create_symboliclink(existingshortcutpath, targetstring)
                            CopyTimes_symboliclink(targetstring, existingshortcutpath)

                        Catch TooLong As System.IO.PathTooLongException
                            writelog("Warning - " & archivefile)
                            writelog(TooLong.Message)
                        Catch ex As Exception
                            errorcount = errorcount + 1
                            writelog("Error - " & archivefile)
                            writelog(ex.Message)
                            If errorcount >= maxerrors Then
                                run = False
                            End If
                        End Try

                End Select

            Next

        End If
        ' Subfolders are handled after this folder's files. Each child path is formed by appending
        ' the subfolder name to all three trees. Example: "D:\Old\Sales\2020" is paired with
        ' livefolder\2020 and newarchivefolder\2020.
        Dim dirslisted As Boolean = False
        'Recursive calls
        Try
            directoryarray = Directory.GetDirectories(archivefolder)
            dirslisted = True
        Catch TooLong As System.IO.PathTooLongException
            dirslisted = False
            errorcount = errorcount + 1

        Catch ex As Exception
            dirslisted = False
            errorcount = errorcount + 1
            writelog(ex.Message)
            If errorcount >= maxerrors Then
                run = False
            End If
        End Try

        If dirslisted.Equals(True) And run.Equals(True) Then
            For Each subfolder As String In directoryarray
                new_folder(subfolder, livefolder & "\" & System.IO.Path.GetFileName(subfolder), newarchivefolder & "\" & System.IO.Path.GetFileName(subfolder))
            Next
        End If

        'delete existing, empty folders in archives only

        If run.Equals(True) Then
            ' The folder is listed again because the recursive calls may have deleted some
            ' subfolders. Failures in this step are not counted as errors; they only prevent the
            ' delete.
            dirslisted = False
            Try
                directoryarray = Directory.GetDirectories(archivefolder)
                dirslisted = True
            Catch TooLong As System.IO.PathTooLongException
                dirslisted = False


            Catch ex As Exception
                dirslisted = False

            End Try


            Try
                filearray = Directory.GetFiles(archivefolder)
                fileslisted = True
            Catch TooLong As System.IO.PathTooLongException
                fileslisted = False


            Catch ex As Exception
                fileslisted = False

            End Try

            If fileslisted.Equals(True) And dirslisted.Equals(True) Then
                ' The folder is deleted only when both listings succeeded and both are empty; a
                ' failed delete is ignored.
                If filearray.Length = 0 And directoryarray.Length = 0 Then
                    Try
                        Directory.Delete(archivefolder, True)
                    Catch ex As Exception

                    End Try
                End If

            End If
        End If


    End Sub

    ''' <summary>
    ''' Passes the link path first and the target second to the external helper class.
    ''' </summary>
    Private Sub create_symboliclink(ByVal shortcut As String, ByVal target As String)
        Dim ntfs As New LansaVikSymLinkClass.UtilityClass
        ntfs.CreateSymLink(shortcut, target)

    End Sub
    ''' <summary>
    ''' Passes the moved file first and the link second to CopyDates.
    ''' </summary>
    Private Sub CopyTimes_symboliclink(ByVal target As String, ByVal shortcut As String)
        Dim ntfs As New LansaVikSymLinkClass.UtilityClass
        ntfs.CopyDates(target, shortcut)

    End Sub

    ''' <summary>
    ''' Returns the result of the external helper's GetSymlinkTarget for the given path.
    ''' </summary>
    Private Function get_symlink_target(ByVal filename As String)
        Dim ntfs As New LansaVikSymLinkClass.UtilityClass
        Return ntfs.GetSymlinkTarget(filename)
    End Function

End Class
