' Runs a duplicate search from the main form and hands the results to the Result form. A click on
' lFind either toggles pause and continue, or validates the size, type, extension and location
' choices, scans the chosen drives, folders or files, compares same-size candidates, sorts the
' groups and lists them through ListResult. lFind.Tag carries the run state: "F" while running,
' "P" after a pause click, and "S" once RestoreMainUI resets the form. _startTime and _seconds
' together measure elapsed run time across pauses, and the scan counters and result dictionaries
' are reset at the start of each run.
Imports IWshRuntimeLibrary
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Permissions

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub lFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lFind.Click
        ' Errors are suppressed only when startPath does not end in "Debug", so in a Debug folder
        ' any failure raises instead of being skipped.
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' A click during a run only toggles pause state and exits; a new search starts only when
        ' Tag is neither "F" nor "P".
        Select Case lFind.Tag.ToString
            Case "F"
                lVirtual.Image = My.Resources.continue128
                tt.SetToolTip(lFind, GetWord("continue_tip"))
                tt.SetToolTip(lVirtual, GetWord("continue_tip"))
                lFind.Text = GetWord("cont")
                lFind.Tag = "P"
                ' Pausing banks the seconds run so far, and resuming restarts _startTime, so
                ' paused time is never counted. Example: start at 0 s, pause at 40 s (_seconds =
                ' 40), resume at 100 s, finish at 130 s, giving 40 + 30 = 70 s.
                _seconds += Math.Abs(DateDiff(DateInterval.Second, _startTime, Now))
                Exit Sub
            Case "P"
                lVirtual.Image = My.Resources.pause128
                tt.SetToolTip(lFind, GetWord("pause_tip"))
                tt.SetToolTip(lVirtual, GetWord("pause_tip"))
                lFind.Text = GetWord("pause")
                lFind.Tag = "F"
                _startTime = Now
                Exit Sub
        End Select

        ' At least one size class must be selected before anything is scanned.
        If cbSG.Checked = False AndAlso
           cbSH.Checked = False AndAlso
           cbSL.Checked = False AndAlso
           cbSM.Checked = False AndAlso
           cbSS.Checked = False AndAlso
           cbST.Checked = False AndAlso
           cbSE.Checked = False Then
            MsgBox(GetWord("sel_size1"), MsgBoxStyle.Information)
            GoTo restoreUI
        End If
        ' The "specified extensions" box only counts as a type choice when it is checked and has
        ' text.
        If cbTAu.Checked = False AndAlso
           cbTV.Checked = False AndAlso
           cbTD.Checked = False AndAlso
           cbTI.Checked = False AndAlso
           cbTAp.Checked = False AndAlso
           cbTC.Checked = False AndAlso
           cbTExt.Checked = False AndAlso
           cbTNoExt.Checked = False AndAlso
           (cbTS.Checked = False OrElse tbTS.Text.Length <= 0) Then
            MsgBox(GetWord("sel_type1"), MsgBoxStyle.Information)
            GoTo restoreUI
        End If

        Dim includedList As New List(Of String)

        If cbTS.Checked Then
            ' The list must be dot-separated and start with a dot. For ".JPG.png " the trimmed,
            ' lowered text ".jpg.png" splits into "jpg" and "png", and a trailing dot is added to
            ' give ".jpg.png.", so every extension sits between two dots.
            specifiedExts = tbTS.Text.Trim.ToLower
            ' An empty box or a lone "." is rejected as malformed.
            If specifiedExts.Length < 2 Then
                GoTo wrongSpecified
            Else
                If specifiedExts.Contains("\") OrElse
                    specifiedExts.Contains("/") OrElse
                    specifiedExts.Contains(":") OrElse
                    specifiedExts.Contains("*") OrElse
                    specifiedExts.Contains("?") OrElse
                    specifiedExts.Contains("""") OrElse
                    specifiedExts.Contains("|") OrElse
                    specifiedExts.Contains("<") OrElse
                    specifiedExts.Contains(">") Then
                    MsgBox(GetWord("invalid_char2"), MsgBoxStyle.Information)
                    tbTS.Select()
                    GoTo restoreUI
                Else
                    If specifiedExts.Substring(0, 1) <> "." Then
                        GoTo wrongSpecified
                    Else
                        Dim exts2() As String = specifiedExts.Substring(1).Split(".")
                        For Each _ext As String In exts2
                            ' An empty piece, as in ".jpg..png" or a trailing ".", makes the whole
                            ' list malformed.
                            If _ext.Trim.Length < 1 Then GoTo wrongSpecified
                            ' A repeated extension, as in ".jpg.jpg", is reported by name rather
                            ' than silently merged.
                            If includedList.Contains(_ext) Then
                                MsgBox(GetWord("repeat_ext") & vbNewLine & _ext, MsgBoxStyle.Information)
                                tbTS.Select()
                                GoTo restoreUI
                            Else
                                includedList.Add(_ext)
                            End If
                        Next
                        specifiedExts &= "."
                    End If
                End If
            End If
        End If

        Dim excludedList As New List(Of String)
        If cbTE.Checked Then
            ' The excluded list follows the same rules as the specified one and ends up in the
            ' same ".a.b." form.
            excludedExts = tbTE.Text.Trim.ToLower
            If excludedExts.Length < 2 Then
                GoTo wrongExcluded
            Else
                If excludedExts.Contains("\") OrElse
                    excludedExts.Contains("/") OrElse
                    excludedExts.Contains(":") OrElse
                    excludedExts.Contains("*") OrElse
                    excludedExts.Contains("?") OrElse
                    excludedExts.Contains("""") OrElse
                    excludedExts.Contains("|") OrElse
                    excludedExts.Contains("<") OrElse
                    excludedExts.Contains(">") Then
                    MsgBox(GetWord("invalid_char2"), MsgBoxStyle.Information)
                    tbTE.Select()
                    GoTo restoreUI
                Else
                    If excludedExts.Substring(0, 1) <> "." Then
                        GoTo wrongExcluded
                    Else
                        Dim exts2() As String = excludedExts.Substring(1).Split(".")
                        For Each _ext As String In exts2
                            If _ext.Trim.Length < 1 Then GoTo wrongExcluded
                            If excludedList.Contains(_ext) Then
                                MsgBox(GetWord("repeat_ext") & vbNewLine & _ext, MsgBoxStyle.Information)
                                tbTE.Select()
                                GoTo restoreUI
                            Else
                                excludedList.Add(_ext)
                            End If
                        Next
                        excludedExts &= "."
                    End If
                End If
            End If
        End If

        ' When both lists are used, any extension in both is refused, because a type cannot be
        ' included and excluded at once.
        If cbTS.Checked AndAlso cbTE.Checked Then
            For Each str1 As String In includedList
                For Each str2 As String In excludedList
                    If str1 = str2 Then
                        MsgBox(GetWord("specified_has_excluded"), MsgBoxStyle.Information)
                        tbTE.Select()
                        GoTo restoreUI
                    End If
                Next
            Next
        End If

        If rbSpecify.Checked Then
            ' Each location mode has its own precondition: specific drives need text in tbDrives,
            ' and the files-and-folders mode needs at least one list entry.
            If tbDrives.Text.Length < 1 Then
                MsgBox(GetWord("sel_drive1"), MsgBoxStyle.Information)
                GoTo restoreUI
            End If
        ElseIf rbFF.Checked Then
            ClearDragHint()
            If lbFF.Items.Count < 1 Then
                MsgBox(GetWord("sel_ff1"), MsgBoxStyle.Information)
                GoTo restoreUI
            End If
        End If

        Me.Enabled = False
        lVirtual.Image = My.Resources.pause128
        tt.SetToolTip(lVirtual, GetWord("pause_tip"))
        lFind.Text = GetWord("pause")
        tt.SetToolTip(lFind, GetWord("pause_tip"))
        ' Tag "F" marks a run in progress, so the next click on lFind goes to the pause branch.
        lFind.Tag = "F"
        SetEnabled(False)
        pProgress.Visible = True
        lProgText.Text = String.Empty
        lProgText.Width = 0
        Me.Enabled = True

        ' The previous run's results and list are cleared so groups never mix between searches.
        scannedResult.Clear()
        comparedResult.Clear()
        finalResult.Clear()
        Result.tlv.Items.Clear()

        ' Every size filter on the Result form starts checked, so the new list is shown
        ' unfiltered.
        Result.cbSA.Checked = True
        Result.cbSG.Checked = True
        Result.cbSH.Checked = True
        Result.cbSL.Checked = True
        Result.cbSM.Checked = True
        Result.cbSS.Checked = True
        Result.cbST.Checked = True
        Result.cbSE.Checked = True

        scannedFolders = 0
        scannedFiles = 0
        scannedSize = 0
        dupSize = 0

        _startTime = Now
        _seconds = 0

        lPrompt.Text = GetWord("start_scan")
        lProgText.Text = "1/8"
        ' The bar advances in eighths, using 0.5, 1.5, 2.5 and 3.5 quarters. With a 400-pixel bar
        ' the widths are 50, 150, 250 and 350, matching the labels "1/8", "3/8", "5/8" and "7/8".
        lProgText.Width = pProgress.Width / 4 * 0.5

        If rbSpecify.Checked Then
            For Each _drive As String In selectedDrives
                Dim drive As New DriveInfo(_drive)
                If drive.IsReady Then
                    ' For whole drives the scanned size is the used space, total minus free, not a
                    ' sum of file sizes.
                    scannedSize += (drive.TotalSize - drive.TotalFreeSpace)
                    ScanFiles(_drive, True)
                End If
            Next
        ElseIf rbFF.Checked Then
            ' dirList collects distinct lower-cased directories: the containing folder of each
            ' file entry and each folder entry itself. refolders counts folder entries, duplicates
            ' included.
            Dim dirList As New List(Of String)
            Dim refolders As Integer = 0
            For Each _folder As Object In lbFF.Items
                If FileIO.FileSystem.FileExists(_folder.ToString) Then
                    If Not dirList.Contains(New FileInfo(_folder.ToString).DirectoryName.ToLower) Then _
                        dirList.Add(New FileInfo(_folder.ToString).DirectoryName.ToLower)
                ElseIf FileIO.FileSystem.DirectoryExists(_folder.ToString) Then
                    If Not dirList.Contains(_folder.ToString.ToLower) Then _
                        dirList.Add(_folder.ToString.ToLower)
                    refolders += 1
                End If
            Next
            ' Only directories added through file entries raise scannedFolders here. Example: two
            ' files in C:\a plus the folder C:\b give dirList = 2 and refolders = 1, so the count
            ' rises by 1.
            scannedFolders += dirList.Count - refolders
            For Each _folder As Object In lbFF.Items
                If FileIO.FileSystem.DirectoryExists(_folder.ToString) Then
                    ' A folder's size comes from the Scripting FileSystemObject, and the
                    ' subfolders setting decides whether ScanFiles recurses.
                    Dim currentDir As Folder = New FileSystemObject().GetFolder(_folder.ToString)
                    scannedSize += CLng(currentDir.Size)
                    ScanFiles(_folder.ToString, My.Settings.subfolders)
                ElseIf FileIO.FileSystem.FileExists(_folder.ToString) Then
                    ScanFile(_folder.ToString)
                End If
            Next
        Else
            Dim allDrives As DriveInfo() = DriveInfo.GetDrives()
            Dim systemDrive As String = Environment.GetEnvironmentVariable("SystemDrive")
            For Each _drive As DriveInfo In allDrives
                If _drive.IsReady Then
                    If rbAll.Checked Then
                        scannedSize += (_drive.TotalSize - _drive.TotalFreeSpace)
                        ScanFiles(_drive.Name, True)
                    ElseIf rbExcept.Checked Then
                        ' The system drive is matched on its first two characters, so "C:\" from
                        ' DriveInfo equals "C:" from SystemDrive regardless of case.
                        If cbSystem.Checked AndAlso _drive.Name.ToLower.Substring(0, 2) = systemDrive.ToLower.Substring(0, 2) Then Continue For
                        If cbCD.Checked AndAlso _drive.DriveType = DriveType.CDRom Then Continue For
                        If cbNetwork.Checked AndAlso _drive.DriveType = DriveType.Network Then Continue For
                        scannedSize += (_drive.TotalSize - _drive.TotalFreeSpace)
                        ScanFiles(_drive.Name, True)
                    End If
                End If
            Next
        End If

        lPrompt.Text = GetWord("finish_scan")

        '-----------------------------------------------------------------------------------------------------
        lPrompt.Text = GetWord("start_comp")
        lProgText.Text = "3/8: " & GetWord("comparing_1")
        lProgText.Width = pProgress.Width / 4 * 1.5
        Dim count As Integer = 0
        ' Zero-length entries are grouped directly under the key "0000000000.0000" without content
        ' comparison. They are removed from scannedResult so the loop below never compares them.
        If cbSE.Checked AndAlso scannedResult.ContainsKey(0) Then
            comparedResult.Add("0000000000.0000", scannedResult(0).Distinct.ToList)
            scannedResult.Remove(0)
        End If
        ' Only sizes with at least two candidates can hold duplicates, so single-entry sizes are
        ' skipped.
        For Each Fn As KeyValuePair(Of Long, List(Of String)) In scannedResult
            If Fn.Value.Count > 1 Then
                ' The prompt is refreshed on every 26th compared group, showing that group's first
                ' two paths.
                If count Mod 26 = 0 Then lPrompt.Text = GetWord("comparing") & Fn.Value(0) & " | " & Fn.Value(1) & "..."
                CompareFiles(Fn)
                count += 1
            End If
        Next
        ' scannedResult and comparedResult are emptied once their contents have moved on, so each
        ' stage keeps only the data it needs.
        scannedResult.Clear()
        lPrompt.Text = GetWord("finish_comp")
        '-----------------------------------------------------------------------------------------------------

        lPrompt.Text = GetWord("sort_result")
        lProgText.Text = "5/8: " & GetWord("sorting")
        lProgText.Width = pProgress.Width / 4 * 2.5
        ' finalResult is a sorted copy of comparedResult, ordered by DescComparer.
        finalResult = New SortedDictionary(Of String, List(Of String))(comparedResult, New DescComparer)
        comparedResult.Clear()

        lPrompt.Text = GetWord("load_result2")
        lProgText.Text = "7/8: " & GetWord("loading")
        lProgText.Width = pProgress.Width / 4 * 3.5
        ListResult()
        ' The completion sound plays only if the configured file exists and the state is not "S".
        If FileIO.FileSystem.FileExists(My.Settings.play_sound) AndAlso lFind.Tag.ToString <> "S" Then My.Computer.Audio.Play(My.Settings.play_sound)

        lPrompt.Text = GetWord("done")
        lProgText.Text = "100%: " & GetWord("done")
        lProgText.Width = pProgress.Width

        With Result
            Dim s1, s2, s3, s4 As String
            s1 = String.Empty
            s2 = String.Empty
            s3 = String.Empty
            s4 = String.Empty
            ' Each count picks a singular or plural word, with exactly 1 taking the singular.
            If scannedFiles = 1 Then
                s1 = GetWord("file1")
            Else
                s1 = GetWord("files")
            End If
            If scannedFolders = 1 Then
                s2 = GetWord("folder")
            Else
                s2 = GetWord("folders")
            End If
            If .tlv.Items.Count = 1 Then
                s3 = GetWord("dup_file")
            Else
                s3 = GetWord("dup_files")
            End If
            If finalResult.Count = 1 Then
                s4 = GetWord("group")
            Else
                s4 = GetWord("groups")
            End If
            .lSScanned.Text = IntelligentSize(scannedSize) & ", " & Format(scannedFiles, "#,0") & " " & s1 & ", " & Format(scannedFolders, "#,0") & " " & s2
            ' dupSize is summed by ListResult, so it must run before this line.
            .lSFound.Text = IntelligentSize(dupSize) & ", " & Format(.tlv.Items.Count, "#,0") & " " & s3 & ", " & Format(finalResult.Count, "#,0") & " " & s4
            .lSFiltered.Text = .lSFound.Text
            ' The last running segment is added here. Exactly 1 s uses did_time, and 0 s or 2–59 s
            ' use did_time2. From 60 to 62 s a fixed did_time3 text is shown, and from 63 s
            ' minutes are shown with one decimal, so 90 s gives "1.5".
            _seconds += Math.Abs(DateDiff(DateInterval.Second, _startTime, Now))
            If _seconds < 1 Then
                .lSDone.Text = CStr(_seconds) & GetWord("did_time2")
            ElseIf _seconds < 2 Then
                .lSDone.Text = CStr(_seconds) & GetWord("did_time")
            ElseIf _seconds < 60 Then
                .lSDone.Text = CStr(_seconds) & GetWord("did_time2")
            ElseIf _seconds < 63 Then
                .lSDone.Text = GetWord("did_time3")
            Else
                .lSDone.Text = Format((_seconds / 60), "#.#") & GetWord("did_time4")
            End If
            .Text = GetWord("result_title")
            ' The form is reset before the modal Result dialog opens, so the main window is back
            ' in its idle state behind it.
            Me.Tag = "L"
            RestoreMainUI()
            .ShowDialog(Me)
        End With
        ' Exit Sub keeps a successful run out of the error labels below.
        Exit Sub

' A malformed list is replaced by the box's tooltip text and focused. wrongSpecified jumps to
' restoreUI, while wrongExcluded simply falls through to it.
wrongSpecified:
        MsgBox(GetWord("wrong_ext"), MsgBoxStyle.Information)
        tbTS.Text = tt.GetToolTip(tbTS)
        tbTS.Select()
        GoTo restoreUI
wrongExcluded:
        MsgBox(GetWord("wrong_ext"), MsgBoxStyle.Information)
        tbTE.Text = tt.GetToolTip(tbTE)
        tbTE.Select()
restoreUI:
        RestoreMainUI()
    End Sub

    ''' <summary>
    ''' Lists finalResult in Result.tlv, group by group, with the smart selection's checks.
    ''' </summary>
    Friend Sub ListResult()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' isGray flips after each group, so neighbouring groups alternate between the default and
        ' the blue text colour.
        Dim isGray As Boolean = False
        Dim _files As New List(Of String)
        ' Redrawing is suspended until EndUpdate so the list is not repainted for each added item.
        Result.tlv.BeginUpdate()
        For Each F As KeyValuePair(Of String, List(Of String)) In finalResult
            Dim _CTime As DateTime = Nothing
            ' keptPathLength and keptNameLength hold the parent path and name lengths of the current
            ' keeper. keptPathLength = 0 means no keeper has been chosen yet for this group.
            Dim keptPathLength, keptNameLength As Integer
            keptPathLength = 0
            keptNameLength = 0
            Dim _File As String = String.Empty
            Dim _item As ListViewItem
            ' The group size is read from the key minus its last five characters, so
            ' "0000001024.0003" gives 1024 and "0000000000.0000" gives 0.
            Dim _size As Long = CLng(F.Key.Substring(0, F.Key.Length - 5))
            For Each s As String In F.Value
                ' Directory entries get no File object; they are listed through a Folder further
                ' down.
                Dim currentFile As IWshRuntimeLibrary.File = If(FileIO.FileSystem.DirectoryExists(s), Nothing, New FileSystemObject().GetFile(s))
                ' Zero-size groups take no part in choosing a keeper.
                If _size = 0 Then GoTo listItem
                If My.Settings.smart Then
                    ' The first file of a group is always the provisional keeper. Later files
                    ' replace it only when the created, path or name setting prefers them.
                    If keptPathLength = 0 Then
                        _CTime = currentFile.DateCreated
                        keptPathLength = currentFile.ParentFolder.Path.Length
                        keptNameLength = currentFile.Name.Length
                        _File = s
                    ElseIf currentFile.DateCreated > _CTime Then
                        If My.Settings.created = "L" Then
                            _CTime = currentFile.DateCreated
                            keptPathLength = currentFile.ParentFolder.Path.Length
                            keptNameLength = currentFile.Name.Length
                            _File = s
                        End If
                    ElseIf currentFile.DateCreated < _CTime Then
                        If My.Settings.created = "E" Then
                            _CTime = currentFile.DateCreated
                            keptPathLength = currentFile.ParentFolder.Path.Length
                            keptNameLength = currentFile.Name.Length
                            _File = s
                        End If
                    Else
                        ' Equal creation times fall back to parent path length ("S" shorter, "L"
                        ' longer) and then to name length. Example: with path "S", a keeper under
                        ' C:\x\y (6) gives way to an equal-time file under C:\x (4).
                        If currentFile.ParentFolder.Path.Length < keptPathLength Then
                            If My.Settings.path = "S" Then
                                _CTime = currentFile.DateCreated
                                keptPathLength = currentFile.ParentFolder.Path.Length
                                keptNameLength = currentFile.Name.Length
                                _File = s
                            End If
                        ElseIf currentFile.ParentFolder.Path.Length > keptPathLength Then
                            If My.Settings.path = "L" Then
                                _CTime = currentFile.DateCreated
                                keptPathLength = currentFile.ParentFolder.Path.Length
                                keptNameLength = currentFile.Name.Length
                                _File = s
                            End If
                        ElseIf currentFile.Name.Length < keptNameLength Then
                            If My.Settings.name = "S" Then
                                _CTime = currentFile.DateCreated
                                keptPathLength = currentFile.ParentFolder.Path.Length
                                keptNameLength = currentFile.Name.Length
                                _File = s
                            End If
                        ElseIf currentFile.Name.Length > keptNameLength Then
                            If My.Settings.name = "L" Then
                                _CTime = currentFile.DateCreated
                                keptPathLength = currentFile.ParentFolder.Path.Length
                                keptNameLength = currentFile.Name.Length
                                _File = s
                            End If
                        End If
                    End If
                End If
listItem:
                If FileIO.FileSystem.DirectoryExists(s) Then
                    Dim currentDir As Folder = New FileSystemObject().GetFolder(s)
                    _item = Result.tlv.Items.Add(currentDir.Name)
                    _item.SubItems.Add(currentDir.ParentFolder.Path)
                    _item.SubItems.Add(IntelligentSize(_size))
                    _item.SubItems.Add(currentDir.Type)
                    _item.SubItems.Add(currentDir.DateCreated.ToString)
                    _item.SubItems.Add(currentDir.DateLastModified.ToString)
                Else
                    _item = Result.tlv.Items.Add(currentFile.Name)
                    _item.SubItems.Add(currentFile.ParentFolder.Path)
                    _item.SubItems.Add(IntelligentSize(_size))
                    _item.SubItems.Add(currentFile.Type)
                    _item.SubItems.Add(currentFile.DateCreated.ToString)
                    _item.SubItems.Add(currentFile.DateLastModified.ToString)
                End If
                ' The full path becomes the item's Name so the keeper can be found by key when the
                ' checks are set.
                _item.Name = s
                If isGray Then _item.ForeColor = Color.FromArgb(4, 165, 240)
                ' dupSize counts every listed entry, keepers included.
                dupSize += _size
                Dim pathAndSize As New Dictionary(Of String, String)
                pathAndSize.Add("key", F.Key)
                pathAndSize.Add("path", s)
                pathAndSize.Add("size", _size.ToString)
                ' Each item carries its group key, path and size for later use by the Result form.
                _item.Tag = pathAndSize
                ' Smart selection first checks every item, leaving zero-size items unchecked when
                ' keepempty is set.
                If My.Settings.smart Then
                    If _size = 0 Then
                        If Not My.Settings.keepempty Then _item.Checked = True
                    Else
                        _item.Checked = True
                    End If
                End If
            Next
            isGray = Not isGray
            ' Only groups with a nonzero size record a keeper, so zero-size groups keep the checks
            ' set above.
            If My.Settings.smart And _size > 0 Then _files.Add(_File)
        Next
        ' Unchecking each group's keeper last leaves all other duplicates checked.
        If My.Settings.smart Then
            For Each keptFile As String In _files
                Result.tlv.Items.Item(keptFile).Checked = False
            Next
        End If
        Result.tlv.EndUpdate()
    End Sub

    Private Sub RestoreMainUI()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        lVirtual.Image = My.Resources.find128
        tt.SetToolTip(lVirtual, GetWord("find_tip2"))
        tt.SetToolTip(lFind, GetWord("find_tip2"))
        lFind.Text = GetWord("find_now")
        ' Tag "S" marks the idle state, so the next click on lFind starts a new search.
        lFind.Tag = "S"
        ' The prompt returns to the text whose word key is stored in its AccessibleDescription.
        lPrompt.Text = GetWord(lPrompt.AccessibleDescription)
        SetEnabled(True)
    End Sub

    ''' <summary>
    ''' Enables or disables the option panels and the side links together, so settings cannot change
    ''' while a search is running.
    ''' </summary>
    Private Sub SetEnabled(ByVal enabled As Boolean)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        pDrives.Enabled = enabled
        pSize.Enabled = enabled
        pTypes.Enabled = enabled
        llResetRes.Enabled = enabled
        llResetSizes.Enabled = enabled
        llResetTypes.Enabled = enabled
        lReset.Enabled = enabled
        lLoad.Enabled = enabled
        lOpt.Enabled = enabled
        lLicense.Enabled = enabled
        lLang.Enabled = enabled
        lHome.Enabled = enabled
        lHelp.Enabled = enabled
        lThemes.Enabled = enabled
        lAbout.Enabled = enabled
        lMore.Enabled = enabled
        lFB.Enabled = enabled
        lTwitter.Enabled = enabled
        lVideo.Enabled = enabled
        lHideShow.Enabled = enabled
    End Sub

End Class
