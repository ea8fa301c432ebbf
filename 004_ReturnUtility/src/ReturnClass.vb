' Moves files from archive folders back into matching live folders, then removes the archive
' folders that end up empty. IO is an alias for Delimon.Win32.IO, so every Directory, File, Path
' and FileInfo call here goes through that library, while StreamWriter and the caught exception
' types name System.IO directly. startjob picks the localized resource set, reads the install
' location, and shows a start message. It then passes each archivefolders/livefolders pair,
' matched by index, to new_folder and shows an end message. new_folder calls itself for every
' subfolder, handles each file according to migratetype, uses alternate_name so an existing live
' file is never overwritten, and reports failures through writelog message boxes. status and
' currentitem are public fields that the job rewrites as it runs.
Imports IO = Delimon.Win32.IO

Public Class ReturnClass
    Public openedby As Form1
    Public jobname As String = ""
    Public status As String = "Idle"
    Public currentitem As String = "None"
    ''' <summary>
    ''' Read by index together with livefolders in startjob, so livefolders needs at least as many
    ''' elements as this array; both must be set before startjob runs.
    ''' </summary>
    Public archivefolders As Array
    Public livefolders As Array
    ''' <summary>
    ''' Chooses the branch in new_folder that handles each file. Values 0 to 4 have branches. With
    ''' any other value, files are listed but left alone, while subfolders are still walked and
    ''' empty folders are still removed.
    ''' </summary>
    Public migratetype As Integer
    ''' <summary>
    ''' An empty string means every folder is processed. Otherwise only archive folders at or below
    ''' this path have their files handled, with the test done case-insensitively.
    ''' </summary>
    Public filterfolder As String = ""
    ''' <summary>
    ''' Used only when migratetype is 2, as the base name of the shortcut removed from the live
    ''' folder once an archive folder has no files left.
    ''' </summary>
    Public archivetext As String = ""
    ''' <summary>
    ''' Filled in startjob from the registry, falling back to the default path given there when the
    ''' value is missing.
    ''' </summary>
    Public instloc As String = ""
    Public logfile As String = ""
    Private writestream As System.IO.StreamWriter
    ''' <summary>
    ''' Assigned only in startjob. status updates and the three message-box methods all dereference
    ''' it, so none of them can run before startjob has set it.
    ''' </summary>
    Private resmgr As Resources.ResourceManager

    ''' <summary>
    ''' Runs the whole job on the calling thread. The message boxes block until they are dismissed,
    ''' so the job pauses at every start, end and error message.
    ''' </summary>
    Public Sub startjob()
        Dim i As Integer
        ' Culture names are matched exactly. zh-CHT, zh-TW, zh-MO and zh-HK use the Hant resources,
        ' the other listed Chinese cultures use Hans, and any other culture falls back to en-GB.
        Select Case Globalization.CultureInfo.CurrentCulture.ToString
            Case Is = "zh-CHT"
                resmgr = New Resources.ResourceManager("ReturnUtility.Resource_zh-Hant", System.Reflection.Assembly.GetExecutingAssembly())
            Case Is = "zh-CHS"
                resmgr = New Resources.ResourceManager("ReturnUtility.Resource_zh-Hans", System.Reflection.Assembly.GetExecutingAssembly())
            Case Is = "zh-TW"
                resmgr = New Resources.ResourceManager("ReturnUtility.Resource_zh-Hant", System.Reflection.Assembly.GetExecutingAssembly())
            Case Is = "zh-ST"
                resmgr = New Resources.ResourceManager("ReturnUtility.Resource_zh-Hans", System.Reflection.Assembly.GetExecutingAssembly())
            Case Is = "zh-MO"
                resmgr = New Resources.ResourceManager("ReturnUtility.Resource_zh-Hant", System.Reflection.Assembly.GetExecutingAssembly())
            Case Is = "zh-HK"
                resmgr = New Resources.ResourceManager("ReturnUtility.Resource_zh-Hant", System.Reflection.Assembly.GetExecutingAssembly())
            Case Is = "zh-CN"
                resmgr = New Resources.ResourceManager("ReturnUtility.Resource_zh-Hans", System.Reflection.Assembly.GetExecutingAssembly())
            Case Else
                resmgr = New Resources.ResourceManager("ReturnUtility.Resource_en-GB", System.Reflection.Assembly.GetExecutingAssembly())
        End Select
        instloc = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "INSTLOC", "C:\Program Files\LansaVik\Archive Manager v3"))
        ' With the default install path this gives the default folder followed by \Returnlog.html.
        logfile = instloc & "\Returnlog.html"
        status = resmgr.GetString("String3")
        startlog()
        ' Pairs are processed in array order. Each call walks its whole archive tree before the
        ' next pair starts, and a Nothing archivefolders or a shorter livefolders throws here
        ' instead of being reported.
        For i = 0 To archivefolders.Length - 1
            new_folder(CStr(archivefolders(i)), CStr(livefolders(i)))
        Next
        endlog()
        ' Set only after every pair has been processed. An exception escaping new_folder would
        ' leave status at its earlier value.
        status = resmgr.GetString("String4")
        currentitem = resmgr.GetString("String5")
    End Sub

    ''' <summary>
    ''' Returns the path unchanged when no file exists there. Otherwise it inserts "(n)" before the
    ''' last extension, with n counting up from 1 to the first free name. With report.txt and
    ''' report(1).txt present, report.txt becomes report(2).txt. Only files are checked, not folders
    ''' of the same name.
    ''' </summary>
    Private Function alternate_name(ByVal filename As String) As String
        Dim alternate As String = ""
        Dim dirname As String
        Dim dot As Integer = 0
        Dim ext As String = ""
        Dim i As Integer
        Dim pathname As String = ""
        dirname = IO.Path.GetDirectoryName(filename)
        i = 1
        If IO.File.Exists(filename) = True Then
            pathname = IO.Path.GetFileName(filename)
            dot = pathname.LastIndexOf(".")
            ' A dot at index -1 (no dot) or 0 (a name like .profile) counts as having no
            ' extension, so the number is appended at the end: .profile becomes .profile(1).
            If dot.Equals(-1) = False And dot.Equals(0) = False Then
                ' ext keeps its leading dot. For report.txt, dot is 6, ext becomes .txt and
                ' pathname becomes report, so the first candidate is report(1).txt.
                ext = pathname.Remove(0, dot)
                pathname = pathname.Remove(dot, pathname.Length - dot)
                alternate = dirname & "\" & pathname & "(" & i & ")" & ext
                ' There is no upper bound on i; the loop stops at the first number with no file.
                ' The callers copy with overwrite set to False, so a name that gets taken between
                ' this check and the copy is not overwritten.
                Do While IO.File.Exists(alternate) = True
                    i = i + 1
                    alternate = dirname & "\" & pathname & "(" & i & ")" & ext
                Loop
            Else
                alternate = dirname & "\" & pathname & "(" & i & ")"
                Do While IO.File.Exists(alternate) = True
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
    ''' Shows a start message in place of writing a log entry. startjob calls it once before any
    ''' folder is processed.
    ''' </summary>
    Private Sub startlog()
        MessageBox.Show(resmgr.GetString("String6"), resmgr.GetString("String7"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Every failure in new_folder calls this twice, first with the path and then with the
    ''' exception message, so each failure produces two error boxes that must both be dismissed.
    ''' </summary>
    Private Sub writelog(ByVal Text As String)
        MessageBox.Show(resmgr.GetString("String8") + Text, resmgr.GetString("String9"), MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Shown once, after every folder pair has been processed.
    ''' </summary>
    Private Sub endlog()
        MessageBox.Show(resmgr.GetString("String10"), resmgr.GetString("String11"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Handles one archive folder and its live counterpart. It first processes the folder's files
    ''' if the folder passes the filter, then recurses into each subfolder with the live path
    ''' extended by the subfolder's name, and finally deletes the archive folder if it is now empty.
    ''' </summary>
    Private Sub new_folder(ByVal archivefolder As String, ByVal livefolder As String)
        Dim fileslisted As Boolean = False
        Dim livefile As String = ""
        Dim files As String() = Nothing
        Dim dirs As String() = Nothing
        Dim remaining As String()
        Dim lnk As String = ""

        Dim archiveprefix As String = ""
        Dim filterprefix As String = ""
        Dim infilter As Boolean = False

        If filterfolder.Equals("") = True Then
            infilter = True
        Else
            ' A backslash is added to both paths so only whole path components match. With filter
            ' D:\Arc\Sales, the folder D:\Arc\Sales\2020 gives D:\Arc\Sales\2020\, which starts
            ' with D:\Arc\Sales\ and passes. D:\Arc\SalesOld gives D:\Arc\SalesOld\, which does
            ' not start with D:\Arc\Sales\ and fails.
            archiveprefix = archivefolder & "\"
            filterprefix = filterfolder & "\"
            If archiveprefix.ToLower.IndexOf(filterprefix.ToLower).Equals(0) = True Then
                infilter = True
            End If
        End If

        If infilter.Equals(True) Then

            currentitem = archivefolder
            Try
                ' If listing fails, files is skipped for this folder, but the subfolder step below
                ' still runs.
                files = IO.Directory.GetFiles(archivefolder)
                fileslisted = True
            Catch ex As System.IO.PathTooLongException
                fileslisted = False
            Catch ex As Exception
                fileslisted = False
            End Try

            If fileslisted.Equals(True) Then
                For Each file As String In files
                    Dim liveinfo As IO.FileInfo
                    Dim archiveinfo As IO.FileInfo
                    ' An error not caught by an inner handler reaches the outer catch, which
                    ' reports it and moves on to the next file.
                    Try

                        ' Modes 0 and 1 run the same steps. Mode 2 also removes a folder-level
                        ' shortcut once the archive folder has no files. Mode 3 removes a per-file
                        ' shortcut. Mode 4 first deletes a live entry that is a reparse point.
                        Select Case migratetype
                            Case Is = 0
                                ' The live path always reuses the archive file's name. The live
                                ' folder mirrors the archive folder because the recursion below
                                ' builds each live path from the subfolder name.
                                livefile = livefolder & "\" & IO.Path.GetFileName(file)


                                If IO.File.Exists(livefile) = True Then
                                    archiveinfo = New IO.FileInfo(file)
                                    liveinfo = New IO.FileInfo(livefile)
                                    ' Files with the same last write time and the same length
                                    ' count as the same file. For example, two 1024-byte files
                                    ' with equal write times lead to the archive copy being
                                    ' deleted and the live one kept with its access time taken
                                    ' from the archive. A one-byte difference leads to a numbered
                                    ' copy instead.
                                    If liveinfo.LastWriteTime = archiveinfo.LastWriteTime And liveinfo.Length = archiveinfo.Length Then
                                        Try
                                            liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                            ' Attributes are reset to Normal first so that a
                                            ' read-only archive file can still be deleted.
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                        ' Without this, the code would fall through and try to
                                        ' copy the archive file it has just deleted.
                                        Continue For
                                    End If
                                    ' The live file differs, so it is kept and the archive file
                                    ' goes beside it under the first free numbered name.
                                    livefile = alternate_name(livefile)

                                    Try
                                        archiveinfo = New IO.FileInfo(file)
                                        ' The live folder may not exist yet, most often for
                                        ' subfolders reached through recursion, so it is created
                                        ' before the copy.
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(livefile)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(livefile))
                                        End If
                                        ' If the copy or either time change throws, the remaining
                                        ' steps are skipped and the archive file stays in place.
                                        ' The archive file is removed only after the live copy
                                        ' exists with the archive's access and write times.
                                        IO.File.Copy(file, livefile, False)
                                        liveinfo = New IO.FileInfo(livefile)
                                        liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                        ' Copying the write time means that a later run sees this
                                        ' live copy as matching the archive file by time and
                                        ' length.
                                        liveinfo.LastWriteTime = archiveinfo.LastWriteTime
                                        IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                        IO.File.Delete(file)
                                    Catch ex As Exception
                                        writelog(file)
                                        writelog(ex.Message)
                                    End Try


                                Else
                                    Try
                                        archiveinfo = New IO.FileInfo(file)
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(livefile)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(livefile))
                                        End If
                                        IO.File.Copy(file, livefile, False)
                                        liveinfo = New IO.FileInfo(livefile)
                                        liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                        liveinfo.LastWriteTime = archiveinfo.LastWriteTime
                                        IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                        IO.File.Delete(file)
                                    Catch ex As Exception
                                        writelog(file)
                                        writelog(ex.Message)
                                    End Try
                                End If

                            ' Follows exactly the same steps as mode 0.
                            Case Is = 1
                                livefile = livefolder & "\" & IO.Path.GetFileName(file)


                                If IO.File.Exists(livefile) = True Then
                                    archiveinfo = New IO.FileInfo(file)
                                    liveinfo = New IO.FileInfo(livefile)
                                    If liveinfo.LastWriteTime = archiveinfo.LastWriteTime And liveinfo.Length = archiveinfo.Length Then
                                        Try
                                            liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                        Continue For
                                    End If

                                    livefile = alternate_name(livefile)

                                    Try
                                        archiveinfo = New IO.FileInfo(file)
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(livefile)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(livefile))
                                        End If
                                        IO.File.Copy(file, livefile, False)
                                        liveinfo = New IO.FileInfo(livefile)
                                        liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                        liveinfo.LastWriteTime = archiveinfo.LastWriteTime
                                        IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                        IO.File.Delete(file)
                                    Catch ex As Exception
                                        writelog(file)
                                        writelog(ex.Message)
                                    End Try
                                Else
                                    Try
                                        archiveinfo = New IO.FileInfo(file)
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(livefile)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(livefile))
                                        End If
                                        IO.File.Copy(file, livefile, False)
                                        liveinfo = New IO.FileInfo(livefile)
                                        liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                        liveinfo.LastWriteTime = archiveinfo.LastWriteTime
                                        IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                        IO.File.Delete(file)
                                    Catch ex As Exception
                                        writelog(file)
                                        writelog(ex.Message)
                                    End Try
                                End If
                            ' Unlike modes 0 and 1, the matching and differing cases sit in an
                            ' If/Else instead of using Continue For, so both reach the shortcut
                            ' check after the file is handled.
                            Case Is = 2
                                livefile = livefolder & "\" & IO.Path.GetFileName(file)


                                If IO.File.Exists(livefile) = True Then
                                    archiveinfo = New IO.FileInfo(file)
                                    liveinfo = New IO.FileInfo(livefile)
                                    If liveinfo.LastWriteTime = archiveinfo.LastWriteTime And liveinfo.Length = archiveinfo.Length Then
                                        Try
                                            liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try

                                    Else
                                        livefile = alternate_name(livefile)

                                        Try
                                            archiveinfo = New IO.FileInfo(file)
                                            If IO.Directory.Exists(IO.Path.GetDirectoryName(livefile)) = False Then
                                                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(livefile))
                                            End If
                                            IO.File.Copy(file, livefile, False)
                                            liveinfo = New IO.FileInfo(livefile)
                                            liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                            liveinfo.LastWriteTime = archiveinfo.LastWriteTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                    End If
                                Else
                                    Try
                                        archiveinfo = New IO.FileInfo(file)
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(livefile)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(livefile))
                                        End If
                                        IO.File.Copy(file, livefile, False)
                                        liveinfo = New IO.FileInfo(livefile)
                                        liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                        liveinfo.LastWriteTime = archiveinfo.LastWriteTime
                                        IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                        IO.File.Delete(file)
                                    Catch ex As Exception
                                        writelog(file)
                                        writelog(ex.Message)
                                    End Try
                                End If

                                ' The archive folder is listed again after every file. The
                                ' folder-level shortcut is removed only when this listing comes
                                ' back empty, which normally happens after the last file. This
                                ' listing is outside the inner handlers, so a failure here goes to
                                ' the outer catch.
                                remaining = IO.Directory.GetFiles(archivefolder)

                                If remaining.Length = 0 Then
                                    ' With archivetext set to Archive, this is the live folder
                                    ' path followed by \Archive.lnk.
                                    lnk = livefolder & "\" & archivetext & ".lnk"
                                    If IO.File.Exists(lnk) = True Then
                                        Try
                                            IO.File.SetAttributes(lnk, IO.FileAttributes.Normal)
                                            IO.File.Delete(lnk)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                    End If
                                    Continue For
                                End If


                            ' Handles files like modes 0 and 1, then looks for a shortcut named
                            ' after the file itself.
                            Case Is = 3
                                livefile = livefolder & "\" & IO.Path.GetFileName(file)


                                If IO.File.Exists(livefile) = True Then
                                    archiveinfo = New IO.FileInfo(file)
                                    liveinfo = New IO.FileInfo(livefile)
                                    If liveinfo.LastWriteTime = archiveinfo.LastWriteTime And liveinfo.Length = archiveinfo.Length Then
                                        Try
                                            liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                    Else
                                        livefile = alternate_name(livefile)

                                        Try
                                            archiveinfo = New IO.FileInfo(file)
                                            If IO.Directory.Exists(IO.Path.GetDirectoryName(livefile)) = False Then
                                                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(livefile))
                                            End If
                                            IO.File.Copy(file, livefile, False)
                                            liveinfo = New IO.FileInfo(livefile)
                                            liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                            liveinfo.LastWriteTime = archiveinfo.LastWriteTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                    End If
                                Else
                                    Try
                                        archiveinfo = New IO.FileInfo(file)
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(livefile)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(livefile))
                                        End If
                                        IO.File.Copy(file, livefile, False)
                                        liveinfo = New IO.FileInfo(livefile)
                                        liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                        liveinfo.LastWriteTime = archiveinfo.LastWriteTime
                                        IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                        IO.File.Delete(file)
                                    Catch ex As Exception
                                        writelog(file)
                                        writelog(ex.Message)
                                    End Try
                                End If

                                ' For report.txt the shortcut is report.txt.lnk in the live
                                ' folder.
                                lnk = livefolder & "\" & IO.Path.GetFileName(file) & ".lnk"

                                ' The shortcut is removed only when the archive file is gone,
                                ' meaning it was matched or moved. If the archive delete failed,
                                ' the shortcut stays.
                                If IO.File.Exists(lnk) = True And IO.File.Exists(file) = False Then
                                    Try
                                        IO.File.SetAttributes(lnk, IO.FileAttributes.Normal)
                                        IO.File.Delete(lnk)
                                    Catch ex As Exception
                                        writelog(lnk)
                                        writelog(ex.Message)
                                    End Try
                                    Continue For
                                End If

                            Case Is = 4
                                livefile = livefolder & "\" & IO.Path.GetFileName(file)
                                If IO.File.Exists(livefile) = True Then
                                    ' A reparse-point live entry is deleted first so the archive
                                    ' file goes back under its own name instead of a numbered one.
                                    ' If that delete fails, the entry stays and is handled below as
                                    ' an ordinary existing file.
                                    If (IO.File.GetAttributes(livefile) And IO.FileAttributes.ReparsePoint) = IO.FileAttributes.ReparsePoint Then
                                        Try
                                            IO.File.SetAttributes(livefile, IO.FileAttributes.Normal)
                                            IO.File.Delete(livefile)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                    End If
                                End If
                                ' Checked again because the reparse-point entry may just have been
                                ' deleted. In that case the file is copied under its own name in
                                ' the Else branch.
                                If IO.File.Exists(livefile) = True Then
                                    archiveinfo = New IO.FileInfo(file)
                                    liveinfo = New IO.FileInfo(livefile)
                                    ' Same match rule as the other modes: equal write time and
                                    ' equal length mean the archive copy is deleted without
                                    ' copying.
                                    If liveinfo.LastWriteTime = archiveinfo.LastWriteTime And liveinfo.Length = archiveinfo.Length Then
                                        Try
                                            liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                    Else
                                        livefile = alternate_name(livefile)

                                        Try
                                            archiveinfo = New IO.FileInfo(file)
                                            If IO.Directory.Exists(IO.Path.GetDirectoryName(livefile)) = False Then
                                                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(livefile))
                                            End If
                                            IO.File.Copy(file, livefile, False)
                                            liveinfo = New IO.FileInfo(livefile)
                                            liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                            liveinfo.LastWriteTime = archiveinfo.LastWriteTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                    End If
                                Else
                                    Try
                                        archiveinfo = New IO.FileInfo(file)
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(livefile)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(livefile))
                                        End If
                                        IO.File.Copy(file, livefile, False)
                                        liveinfo = New IO.FileInfo(livefile)
                                        liveinfo.LastAccessTime = archiveinfo.LastAccessTime
                                        liveinfo.LastWriteTime = archiveinfo.LastWriteTime
                                        IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                        IO.File.Delete(file)
                                    Catch ex As Exception
                                        writelog(file)
                                        writelog(ex.Message)
                                    End Try
                                End If
                        End Select
                    Catch ex As Exception
                        writelog(file)
                        writelog(ex.Message)
                        Continue For
                    End Try
                Next
            End If
        Else
            currentitem = "Scanning"
        End If
        ' The subfolder step runs for every folder, including those outside the filter. This is
        ' how a filter folder nested deeper in the tree is still reached.
        Dim dirslisted As Boolean = False


        'Start migrating directory.
        Try
            ' A folder whose subfolders cannot be listed is not descended into, and it is also not
            ' deleted below because its listing failed.
            dirs = IO.Directory.GetDirectories(archivefolder)
            dirslisted = True
        Catch ex As System.IO.PathTooLongException
            dirslisted = False
        Catch ex As Exception
            dirslisted = False
        End Try

        If dirslisted.Equals(True) Then
            For Each dir As String In dirs
                ' Recursion has no depth limit. Each level builds the live path as the parent live
                ' path plus the subfolder's own name.
                new_folder(dir, livefolder & "\" & IO.Path.GetFileName(dir))
            Next
        End If
        dirslisted = False
        Try
            ' Listed again because the recursive calls may have deleted empty subfolders, which
            ' makes the earlier dirs array out of date.
            dirs = IO.Directory.GetDirectories(archivefolder)
            dirslisted = True
        Catch ex As System.IO.PathTooLongException
            dirslisted = False
        Catch ex As Exception
            dirslisted = False
        End Try
        Try
            files = IO.Directory.GetFiles(archivefolder)
            fileslisted = True
        Catch ex As System.IO.PathTooLongException
            fileslisted = False
        Catch ex As Exception
            fileslisted = False
        End Try
        ' The folder is deleted only when both listings succeeded and both came back empty. This
        ' also applies to folders outside the filter and to the top-level archive folder of each
        ' pair.
        If fileslisted.Equals(True) And dirslisted.Equals(True) Then
            If files.Length = 0 And dirs.Length = 0 Then
                Try
                    ' Any failure to delete is ignored without a message, and the empty folder is
                    ' left in place.
                    IO.Directory.Delete(archivefolder, True)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

End Class
