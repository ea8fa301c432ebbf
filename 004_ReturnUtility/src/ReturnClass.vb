Imports IO = Delimon.Win32.IO

''' <summary>
''' Moves files from archive folders back to their matching live folders. Set the public fields,
''' then call startjob; status and currentitem are updated as the job runs.
''' </summary>
Public Class ReturnClass
    Public openedby As Form1
    Public jobname As String = ""
    Public status As String = "Idle"
    Public currentitem As String = "None"
    Public archivefolders As Array
    Public livefolders As Array
    Public migratetype As Integer
    Public filterfolder As String = ""
    Public archivetext As String = ""
    Public instloc As String = ""
    Public logfile As String = ""
    Private writestream As System.IO.StreamWriter
    Private resmgr As Resources.ResourceManager

    ''' <summary>
    ''' Entry point. archivefolders and livefolders must be set first and are paired by index, so
    ''' livefolders needs at least as many entries as archivefolders. Each archive root is processed
    ''' recursively, with one message box at the start and one at the end.
    ''' </summary>
    Public Sub startjob()
        Dim iscan As Integer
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
        ' The third argument is used when the INSTLOC value is not found under the key.
        instloc = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "INSTLOC", "C:\Program Files\LansaVik\Archive Manager v3"))
        logfile = instloc & "\Returnlog.html"
        status = resmgr.GetString("String3")
        startlog()
        For iscan = 0 To archivefolders.Length - 1
            new_folder(CStr(archivefolders(iscan)), CStr(livefolders(iscan)))
        Next
        endlog()
        status = resmgr.GetString("String4")
        currentitem = resmgr.GetString("String5")
    End Sub

    ''' <summary>
    ''' Returns the path unchanged when no file exists there. Otherwise it inserts "(n)" before the
    ''' last extension, with n counting up from 1 to the first free name. With report.txt and
    ''' report(1).txt present, report.txt becomes report(2).txt. Only files are checked, not folders
    ''' of the same name. The return type is undeclared, so callers convert the result with CStr.
    ''' </summary>
    Private Function alternate_name(ByVal file As String)
        Dim newfolder As String = ""
        Dim trimfolder As String
        Dim extdot As Integer = 0
        Dim extension As String = ""
        Dim iscan As Integer
        Dim absfile As String = ""
        trimfolder = IO.Path.GetDirectoryName(file)
        iscan = 1
        If IO.File.Exists(file) = True Then
            absfile = IO.Path.GetFileName(file)
            extdot = absfile.LastIndexOf(".")
            ' A name without a dot, or whose last dot is its first character, gets the suffix at
            ' the end, so .profile becomes .profile(1).
            If extdot.Equals(-1) = False And extdot.Equals(0) = False Then
                extension = absfile.Remove(0, extdot)
                absfile = absfile.Remove(extdot, absfile.Length - extdot)
                newfolder = trimfolder & "\" & absfile & "(" & iscan & ")" & extension
                Do While IO.File.Exists(newfolder) = True
                    iscan = iscan + 1
                    newfolder = trimfolder & "\" & absfile & "(" & iscan & ")" & extension
                Loop
            Else
                newfolder = trimfolder & "\" & absfile & "(" & iscan & ")"
                Do While IO.File.Exists(newfolder) = True
                    iscan = iscan + 1
                    newfolder = trimfolder & "\" & absfile & "(" & iscan & ")"
                Loop
            End If
        Else
            newfolder = file
        End If
        Return newfolder
    End Function

    Private Sub startlog()
        MessageBox.Show(resmgr.GetString("String6"), resmgr.GetString("String7"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Each call shows its own modal error box and blocks the run until it is closed. One failure
    ''' therefore usually produces two boxes: the path first, then the message.
    ''' </summary>
    Private Sub writelog(ByVal Text As String)
        MessageBox.Show(resmgr.GetString("String8") + Text, resmgr.GetString("String9"), MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub endlog()
        MessageBox.Show(resmgr.GetString("String10"), resmgr.GetString("String11"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    Private Sub new_folder(ByVal archivefolder As String, ByVal livefolder As String)
        Dim testf As Boolean = False
        Dim fnew As String = ""
        Dim files As String() = Nothing
        Dim dirs As String() = Nothing
        Dim remaining As String()
        Dim lnk As String = ""

        Dim archtrimmed As String = ""
        Dim filtertrimmmed As String = ""
        Dim islastaccess As Boolean = False

        archtrimmed = ""
        filtertrimmmed = ""

        ' An empty filterfolder means every folder is processed. A folder outside the filter still
        ' has its subfolders walked, and it can still be removed below when it is empty.
        If filterfolder.Equals("") = True Then
            islastaccess = True
        Else
            archtrimmed = archivefolder & "\"
            filtertrimmmed = filterfolder & "\"
            ' The trailing backslash on both sides makes this a whole-folder prefix test. A filter
            ' of C:\Arch matches C:\Arch\Docs but not C:\Archive. Case is ignored.
            If archtrimmed.ToString.ToLower.IndexOf(filtertrimmmed.ToLower.ToLower).Equals(0) = True Then
                islastaccess = True
            End If
        End If

        If islastaccess.Equals(True) = True Then

            currentitem = archivefolder
            ' A folder that cannot be listed is skipped without a message. PathTooLongException is
            ' treated the same as any other error.
            Try
                files = IO.Directory.GetFiles(archivefolder)
                testf = True
            Catch ex As System.IO.PathTooLongException
                testf = False
            Catch ex As Exception
                testf = False
            End Try

            If testf.Equals(True) Then
                For Each file As String In files
                    Dim afile As IO.FileInfo
                    Dim lfile As IO.FileInfo
                    ' Inside this loop lfile always holds the archive file and afile the live one.
                    ' An error not caught by an inner handler reaches the outer catch, which
                    ' reports it and moves on to the next file.
                    Try

                        ' Modes 0 and 1 handle files the same way. Mode 2 also removes one folder
                        ' shortcut, mode 3 removes per-file shortcuts, and mode 4 first clears a
                        ' reparse-point entry at the live path. Any other value moves no files,
                        ' but subfolders are still walked and empty folders are still removed.
                        Select Case migratetype
                            Case Is = 0
                                fnew = livefolder & "\" & IO.Path.GetFileName(file)


                                If IO.File.Exists(fnew) = True Then
                                    lfile = New IO.FileInfo(file)
                                    afile = New IO.FileInfo(fnew)
                                    ' Equal last-write time and equal length count as identical
                                    ' content; the bytes are not compared. The archive copy is
                                    ' then deleted, and the live file takes over its last-access
                                    ' time.
                                    If afile.LastWriteTime = lfile.LastWriteTime And afile.Length = lfile.Length Then
                                        Try
                                            afile.LastAccessTime = lfile.LastAccessTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                        Continue For
                                    End If
                                    fnew = CStr(alternate_name(fnew))

                                    Try
                                        lfile = New IO.FileInfo(file)
                                        ' The target folder is derived from archive folder names
                                        ' and may not exist yet, so it is created before copying.
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(fnew)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(fnew))
                                        End If
                                        ' Overwrite is False. If the chosen name has been taken by
                                        ' the time of the copy, Copy throws and the archive file
                                        ' is kept.
                                        IO.File.Copy(file, fnew, False)
                                        afile = New IO.FileInfo(fnew)
                                        afile.LastAccessTime = lfile.LastAccessTime
                                        afile.LastWriteTime = lfile.LastWriteTime
                                        ' Attributes are reset to Normal so that a read-only
                                        ' archive file can still be deleted. The delete comes only
                                        ' after the copy and timestamp updates succeed, so any
                                        ' earlier failure leaves the archive file in place.
                                        IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                        IO.File.Delete(file)
                                    Catch ex As Exception
                                        writelog(file)
                                        writelog(ex.Message)
                                    End Try


                                Else
                                    Try
                                        lfile = New IO.FileInfo(file)
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(fnew)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(fnew))
                                        End If
                                        IO.File.Copy(file, fnew, False)
                                        afile = New IO.FileInfo(fnew)
                                        afile.LastAccessTime = lfile.LastAccessTime
                                        afile.LastWriteTime = lfile.LastWriteTime
                                        IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                        IO.File.Delete(file)
                                    Catch ex As Exception
                                        writelog(file)
                                        writelog(ex.Message)
                                    End Try
                                End If

                            Case Is = 1
                                fnew = livefolder & "\" & IO.Path.GetFileName(file)


                                If IO.File.Exists(fnew) = True Then
                                    lfile = New IO.FileInfo(file)
                                    afile = New IO.FileInfo(fnew)
                                    If afile.LastWriteTime = lfile.LastWriteTime And afile.Length = lfile.Length Then
                                        Try
                                            afile.LastAccessTime = lfile.LastAccessTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                        Continue For
                                    End If

                                    fnew = CStr(alternate_name(fnew))

                                    Try
                                        lfile = New IO.FileInfo(file)
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(fnew)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(fnew))
                                        End If
                                        IO.File.Copy(file, fnew, False)
                                        afile = New IO.FileInfo(fnew)
                                        afile.LastAccessTime = lfile.LastAccessTime
                                        afile.LastWriteTime = lfile.LastWriteTime
                                        IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                        IO.File.Delete(file)
                                    Catch ex As Exception
                                        writelog(file)
                                        writelog(ex.Message)
                                    End Try
                                Else
                                    Try
                                        lfile = New IO.FileInfo(file)
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(fnew)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(fnew))
                                        End If
                                        IO.File.Copy(file, fnew, False)
                                        afile = New IO.FileInfo(fnew)
                                        afile.LastAccessTime = lfile.LastAccessTime
                                        afile.LastWriteTime = lfile.LastWriteTime
                                        IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                        IO.File.Delete(file)
                                    Catch ex As Exception
                                        writelog(file)
                                        writelog(ex.Message)
                                    End Try
                                End If
                            Case Is = 2
                                fnew = livefolder & "\" & IO.Path.GetFileName(file)


                                If IO.File.Exists(fnew) = True Then
                                    lfile = New IO.FileInfo(file)
                                    afile = New IO.FileInfo(fnew)
                                    If afile.LastWriteTime = lfile.LastWriteTime And afile.Length = lfile.Length Then
                                        Try
                                            afile.LastAccessTime = lfile.LastAccessTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try

                                    Else
                                        fnew = CStr(alternate_name(fnew))

                                        Try
                                            lfile = New IO.FileInfo(file)
                                            If IO.Directory.Exists(IO.Path.GetDirectoryName(fnew)) = False Then
                                                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(fnew))
                                            End If
                                            IO.File.Copy(file, fnew, False)
                                            afile = New IO.FileInfo(fnew)
                                            afile.LastAccessTime = lfile.LastAccessTime
                                            afile.LastWriteTime = lfile.LastWriteTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                    End If
                                Else
                                    Try
                                        lfile = New IO.FileInfo(file)
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(fnew)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(fnew))
                                        End If
                                        IO.File.Copy(file, fnew, False)
                                        afile = New IO.FileInfo(fnew)
                                        afile.LastAccessTime = lfile.LastAccessTime
                                        afile.LastWriteTime = lfile.LastWriteTime
                                        IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                        IO.File.Delete(file)
                                    Catch ex As Exception
                                        writelog(file)
                                        writelog(ex.Message)
                                    End Try
                                End If

                                ' This check runs after each file. Once the archive folder holds
                                ' no files, the shortcut livefolder\archivetext.lnk is deleted. An
                                ' error from this listing is handled by the outer catch.
                                remaining = IO.Directory.GetFiles(archivefolder)

                                If remaining.Length = 0 Then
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


                            Case Is = 3
                                fnew = livefolder & "\" & IO.Path.GetFileName(file)


                                If IO.File.Exists(fnew) = True Then
                                    lfile = New IO.FileInfo(file)
                                    afile = New IO.FileInfo(fnew)
                                    If afile.LastWriteTime = lfile.LastWriteTime And afile.Length = lfile.Length Then
                                        Try
                                            afile.LastAccessTime = lfile.LastAccessTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                    Else
                                        fnew = CStr(alternate_name(fnew))

                                        Try
                                            lfile = New IO.FileInfo(file)
                                            If IO.Directory.Exists(IO.Path.GetDirectoryName(fnew)) = False Then
                                                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(fnew))
                                            End If
                                            IO.File.Copy(file, fnew, False)
                                            afile = New IO.FileInfo(fnew)
                                            afile.LastAccessTime = lfile.LastAccessTime
                                            afile.LastWriteTime = lfile.LastWriteTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                    End If
                                Else
                                    Try
                                        lfile = New IO.FileInfo(file)
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(fnew)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(fnew))
                                        End If
                                        IO.File.Copy(file, fnew, False)
                                        afile = New IO.FileInfo(fnew)
                                        afile.LastAccessTime = lfile.LastAccessTime
                                        afile.LastWriteTime = lfile.LastWriteTime
                                        IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                        IO.File.Delete(file)
                                    Catch ex As Exception
                                        writelog(file)
                                        writelog(ex.Message)
                                    End Try
                                End If

                                ' The shortcut name is the full file name plus .lnk, so a.doc maps
                                ' to a.doc.lnk. It is deleted only when the archive file is gone,
                                ' which means it was either returned or found identical.
                                lnk = livefolder & "\" & IO.Path.GetFileName(file) & ".lnk"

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
                                fnew = livefolder & "\" & IO.Path.GetFileName(file)
                                If IO.File.Exists(fnew) = True Then
                                    ' 1024 is FileAttributes.ReparsePoint. Such a live entry is
                                    ' deleted first so the archive file goes back under its own
                                    ' name instead of a numbered one. If that delete fails, the
                                    ' entry stays and is handled below as an ordinary existing
                                    ' file.
                                    If (CInt(IO.File.GetAttributes(fnew)) And 1024) = 1024 Then
                                        Try
                                            IO.File.SetAttributes(fnew, IO.FileAttributes.Normal)
                                            IO.File.Delete(fnew)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                    End If
                                End If
                                If IO.File.Exists(fnew) = True Then
                                    lfile = New IO.FileInfo(file)
                                    afile = New IO.FileInfo(fnew)
                                    If afile.LastWriteTime = lfile.LastWriteTime And afile.Length = lfile.Length Then
                                        Try
                                            afile.LastAccessTime = lfile.LastAccessTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                    Else
                                        fnew = CStr(alternate_name(fnew))

                                        Try
                                            lfile = New IO.FileInfo(file)
                                            If IO.Directory.Exists(IO.Path.GetDirectoryName(fnew)) = False Then
                                                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(fnew))
                                            End If
                                            IO.File.Copy(file, fnew, False)
                                            afile = New IO.FileInfo(fnew)
                                            afile.LastAccessTime = lfile.LastAccessTime
                                            afile.LastWriteTime = lfile.LastWriteTime
                                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                            IO.File.Delete(file)
                                        Catch ex As Exception
                                            writelog(file)
                                            writelog(ex.Message)
                                        End Try
                                    End If
                                Else
                                    Try
                                        lfile = New IO.FileInfo(file)
                                        If IO.Directory.Exists(IO.Path.GetDirectoryName(fnew)) = False Then
                                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(fnew))
                                        End If
                                        IO.File.Copy(file, fnew, False)
                                        afile = New IO.FileInfo(fnew)
                                        afile.LastAccessTime = lfile.LastAccessTime
                                        afile.LastWriteTime = lfile.LastWriteTime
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
            ' For a folder outside the filter only the progress text changes. Its own files are
            ' left alone.
            currentitem = "Scanning"
        End If
        ' Everything from here runs for every folder, whether or not it matched the filter.
        Dim testf2 As Boolean = False


        'Start migrating directory.
        Try
            dirs = IO.Directory.GetDirectories(archivefolder)
            testf2 = True
        Catch ex As System.IO.PathTooLongException
            testf2 = False
        Catch ex As Exception
            testf2 = False
        End Try

        If testf2.Equals(True) Then
            For Each dir As String In dirs
                ' The live tree mirrors the archive tree: archive subfolder X maps to
                ' livefolder\X, whether or not that live folder exists yet.
                new_folder(dir, livefolder & "\" & IO.Path.GetFileName(dir))
            Next
        End If
        ' The folder is listed again after the recursion because the calls above may have emptied
        ' or deleted its subfolders.
        testf2 = False
        Try
            dirs = IO.Directory.GetDirectories(archivefolder)
            testf2 = True
        Catch ex As System.IO.PathTooLongException
            testf2 = False
        Catch ex As Exception
            testf2 = False
        End Try
        Try
            files = IO.Directory.GetFiles(archivefolder)
            testf = True
        Catch ex As System.IO.PathTooLongException
            testf = False
        Catch ex As Exception
            testf = False
        End Try
        ' Removal needs both listings to succeed and to come back empty; a folder that cannot be
        ' listed is kept. Errors from the delete are ignored without a message.
        If testf.Equals(True) And testf2.Equals(True) Then
            If files.Length = 0 And dirs.Length = 0 Then
                Try
                    IO.Directory.Delete(archivefolder, True)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

End Class
