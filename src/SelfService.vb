' Finds groups of files with the same content. ScanFiles (a folder tree) and ScanFile (one file)
' filter candidates by the options on Main and My.Settings, and add each accepted path to
' scannedResult under its byte length. CompareFiles takes one such size group, fingerprints each
' file, and writes every set of two or more matching files to comparedResult under a sortable key.
' The module-level counters and both dictionaries are the shared state, and a Tag of "P" on
' Main.lFind pauses both the scan and the compare. Around this sit the update check, license
' display and entry, default settings, and text lookup through GetWord, which every message here
' relies on.
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports TSSFL.Utility

Friend Module SelfService
    ''' <summary>
    ''' 检查在线最新版本
    ''' </summary>
    Public Sub CheckLatestVer(Optional silent As Boolean = False)
        ' latestVer starts empty so a failed download still leaves a string to test.
        Dim latestVer As String = String.Empty
        Dim client As New WebClient
        ' The same message serves a failed download and an implausible reply, so it is built once
        ' up front.
        Dim errText As String = GetWord("cannot_connect") & vbNewLine & vbNewLine & GetWord("set_proxy")

        Try
            ' The reply is read as a plain string. An exception goes to the Catch, which treats it
            ' like a bad reply.
            latestVer = client.DownloadString(My.Settings.u_ver)

            ' Only a reply of 3 to 9 characters is taken as a version number. An empty reply or a
            ' long error page falls through to the connection message.
            If latestVer.Length > 2 AndAlso latestVer.Length < 10 Then
                ' Any reply other than MAIN_VER counts as a new version. The comparison is by
                ' string, not by number.
                If latestVer <> MAIN_VER Then
                    ' On OK, the download page for the current language and the installer link are
                    ' both opened, and the program then exits so the installer can replace it.
                    ' Cancel leaves everything running.
                    If MsgBox(GetWord("new_ver_found"), MsgBoxStyle.Question + MsgBoxStyle.OkCancel + vbMsgBoxSetForeground) = MsgBoxResult.Ok Then
                        ' 打开下载链接
                        Select Case My.Settings.lang
                            Case "sc"
                                OpenRes(My.Settings.u_updates_sc)

                            Case "tc"
                                OpenRes(My.Settings.u_updates_tc)


                            Case Else
                                OpenRes(My.Settings.u_updates)
                        End Select

                        OpenRes(My.Settings.u_installer)

                        Application.Exit()
                    End If

                Else
                    ' 成功查询到版本号，没有发现新版
                    If Not silent Then MsgBox(GetWord("no_new_ver"), MsgBoxStyle.Information)
                End If

            Else
                ' 没有查询到版本号，弹出提示
                If Not silent Then MsgBox(errText, MsgBoxStyle.Exclamation)

            End If

        Catch ex As Exception
            ' With silent set, every failure is swallowed and the caller gets no sign of it.
            If Not silent Then MsgBox(errText, MsgBoxStyle.Exclamation)

        End Try
    End Sub

    ''' <summary>
    ''' 递归枚举文件
    ''' </summary>
    Public Sub ScanFiles(path As String, subFolders As Boolean)
        ' Errors such as an unreadable folder are resumed, so one bad folder does not stop the
        ' whole walk.
        On Error Resume Next

        ' The prompt is refreshed only when the folder count is a multiple of 99 (0, 99, 198...),
        ' so the label is not redrawn for every folder. The count starts at 0, so the first folder
        ' always shows.
        If scannedFolders Mod 99 = 0 Then Main.lPrompt.Text = GetWord("scanning") & path & "..."

        ' 暂停处理
        If Main.lFind.Tag.ToString = "P" Then
            ' While paused, this spins with short sleeps. DoEvents keeps the UI responsive so a
            ' click can change the Tag and release the loop.
            Do While Main.lFind.Tag.ToString = "P"
                Threading.Thread.Sleep(10)
                Application.DoEvents()
            Loop
        End If

        ' The exclusion setting is a "|"-separated list. Empty entries from leading, trailing or
        ' doubled bars are dropped.
        Dim excludes As String() = My.Settings.exclude.ToLower.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)

        Dim d As DirectoryInfo
        Dim fs As FileInfo()

        For Each s As String In excludes
            ' 如果文件夹属于排除列表，直接返回
            If path.ToLower & "\" Like s & "\*" Then
                Return
            End If
        Next

        ' 跳过回收站
        If path.ToUpper & "\" Like "?:\$RECYCLE.BIN\*" Then
            Return
        End If

        d = New DirectoryInfo(path)

        If d Is Nothing Then
            Return
        End If

        ' Every file in the folder is counted here, before any filter runs, so scannedFiles counts
        ' candidates rather than accepted files.
        fs = d.GetFiles
        scannedFolders += 1
        scannedFiles += fs.Length

        ' 空文件夹
        If Main.cbSE.Checked = True Then
            ' When empty items are wanted, a folder with no files and no subfolders is recorded
            ' under key 0 and not descended. Key 0 is also where zero-length files go, so that
            ' list holds both folders and files.
            If (fs.Length + d.GetDirectories.Length = 0) Then
                If Not scannedResult.ContainsKey(0) Then
                    scannedResult.Add(0, New List(Of String))
                End If

                scannedResult.Item(0).Add(d.FullName)

                Return
            End If
        End If

        For Each f As FileInfo In fs
            If f Is Nothing Then
                Continue For
            End If

            ' 排除系统文件
            If My.Settings.sys Then
                ' Bit &H4 of the attributes is the System flag and &H2 below is Hidden. With those
                ' settings on, such files are skipped.
                If 4 = (CInt(f.Attributes) And &H4) Then Continue For
            End If

            ' 排除隐藏文件/文件夹
            If My.Settings.hidden Then
                If 2 = (CInt(f.Attributes) And &H2) Then Continue For
            End If

            ' 根据选择大小筛选
            Select Case f.Length
                ' Size bands go up in powers of two: under 16 KB, up to 1 MB, 128 MB, 1 GB and 4
                ' GB, then above. Each band is kept only if its checkbox on Main is ticked.
                Case 0
                    If Main.cbSE.Checked = True Then
                        ' A zero-length file jumps straight to AddFile, so type and extension
                        ' filters never apply to empty files.
                        GoTo AddFile
                    Else
                        Continue For
                    End If

                Case 1 To 16383
                    If Main.cbST.Checked = True Then
                    Else
                        Continue For
                    End If

                Case 16384 To 1048575
                    If Main.cbSS.Checked = True Then
                    Else
                        Continue For
                    End If

                Case 1048576 To 134217727
                    If Main.cbSM.Checked = True Then
                    Else
                        Continue For
                    End If

                Case 134217728 To 1073741823
                    If Main.cbSL.Checked = True Then
                    Else
                        Continue For
                    End If

                Case 1073741824 To 4294967295
                    If Main.cbSH.Checked = True Then
                    Else
                        Continue For
                    End If

                Case Is > 4294967295L

                    If Main.cbSG.Checked = True Then
                    Else
                        Continue For
                    End If

                Case Else
                    Continue For
            End Select

            ' The extension is lower-cased and given a trailing dot. ".MP3" becomes ".mp3." and no
            ' extension becomes ".", so a length under 2 means no extension. The dot also keeps
            ' ".mp" (looked up as ".mp.") from matching inside ".mp3." when the type lists are
            ' searched as substrings.
            Dim e As String = f.Extension.ToLower & "."

            ' 指定类型选项
            If e.Length < 2 Then
                If Main.cbTNoExt.Checked = True Then
                Else
                    Continue For
                End If

            Else
                ' Any checked category whose list holds the extension accepts the file by jumping
                ' to TypeMatched. If none matches, the custom list decides, and with the custom
                ' option unchecked the file is rejected.
                If Main.cbTAu.Checked = True Then
                    If My.Settings.audio_types.Contains(e) Then
                        GoTo TypeMatched
                    End If
                End If

                If Main.cbTV.Checked = True Then
                    If My.Settings.video_types.Contains(e) Then
                        GoTo TypeMatched
                    End If
                End If

                If Main.cbTD.Checked = True Then
                    If My.Settings.doc_types.Contains(e) Then
                        GoTo TypeMatched
                    End If
                End If

                If Main.cbTI.Checked = True Then
                    If My.Settings.image_types.Contains(e) Then
                        GoTo TypeMatched
                    End If
                End If

                If Main.cbTAp.Checked = True Then
                    If My.Settings.app_types.Contains(e) Then
                        GoTo TypeMatched
                    End If
                End If

                If Main.cbTC.Checked = True Then
                    If My.Settings.comed_types.Contains(e) Then
                        GoTo TypeMatched
                    End If
                End If

                ' 其他全部
                If Main.cbTExt.Checked = True Then
                    ' "Other" accepts a real extension that appears in none of the six category
                    ' lists, tested against the lists joined into one string.
                    If e.Length > 2 Then
                        If Not (My.Settings.audio_types & My.Settings.video_types & My.Settings.doc_types & My.Settings.image_types & My.Settings.app_types & My.Settings.comed_types).Contains(e) Then
                            GoTo TypeMatched
                        End If
                    End If
                End If

                ' 自定义
                If Main.cbTS.Checked = True Then
                    ' An extension also goes through the custom list when it matches an unchecked
                    ' category or nothing at all.
                    If specifiedExts.Contains(e) Then
                    Else
                        Continue For
                    End If
                Else
                    Continue For
                End If
TypeMatched:
            End If

            ' 排除
            If Main.cbTE.Checked = True AndAlso e.Length > 1 Then
                If excludedExts.Contains(e) Then
                    Continue For
                End If
            End If

AddFile:
            ' scannedResult groups paths by exact length. Only files of equal size can be
            ' duplicates, so each key later becomes one CompareFiles call.
            If Not scannedResult.ContainsKey(f.Length) Then
                scannedResult.Add(f.Length, New List(Of String))
            End If

            scannedResult.Item(f.Length).Add(f.FullName)
        Next

        Application.DoEvents()

        ' Subfolders are walked depth-first by recursion, and each level applies the same
        ' exclusions, counters and pause check.
        If subFolders Then
            For Each subd As DirectoryInfo In d.GetDirectories
                If subd Is Nothing Then
                    Continue For
                End If

                ScanFiles(subd.FullName, subFolders)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Applies to a single path the same exclusion, attribute, size and type rules that ScanFiles
    ''' applies to each file in a folder, and adds it to scannedResult on acceptance.
    ''' </summary>
    Public Sub ScanFile(one As String)
        On Error Resume Next

        Dim f As New FileInfo(one)

        If f Is Nothing Then
            Return
        End If

        Dim excludes As String() = My.Settings.exclude.ToLower.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)

        For Each s As String In excludes
            ' 如果文件夹属于排除列表，直接返回
            If f.DirectoryName.ToLower & "\" Like s & "\*" Then
                Return
            End If
        Next

        ' 跳过回收站
        If f.DirectoryName.ToUpper & "\" Like "?:\$RECYCLE.BIN\*" Then
            Return
        End If

        ' Unlike ScanFiles, this also adds to scannedSize. Both counters grow before the attribute
        ' and size filters, so rejected files are counted too.
        scannedFiles += 1
        scannedSize += f.Length

        ' 排除系统文件
        If My.Settings.sys Then
            If 4 = (CInt(f.Attributes) And &H4) Then Return
        End If

        ' 排除隐藏文件/文件夹
        If My.Settings.hidden Then
            If 2 = (CInt(f.Attributes) And &H2) Then Return
        End If

        ' 根据选择大小筛选
        Select Case f.Length
            Case 0
                If Main.cbSE.Checked = True Then
                    ' As in ScanFiles, an empty file skips the type and exclusion checks.
                    GoTo AddFile
                Else
                    Return
                End If

            Case 1 To 16383
                If Main.cbST.Checked = True Then
                Else
                    Return
                End If

            Case 16384 To 1048575
                If Main.cbSS.Checked = True Then
                Else
                    Return
                End If

            Case 1048576 To 134217727
                If Main.cbSM.Checked = True Then
                Else
                    Return
                End If

            Case 134217728 To 1073741823
                If Main.cbSL.Checked = True Then
                Else
                    Return
                End If

            Case 1073741824 To 4294967295
                If Main.cbSH.Checked = True Then
                Else
                    Return
                End If

            Case Is > 4294967295L

                If Main.cbSG.Checked = True Then
                Else
                    Return
                End If

            Case Else
                Return
        End Select

        ' Same extension form as ScanFiles: ".ext." or "." when there is none.
        Dim e As String = f.Extension.ToLower & "."

        ' 指定类型选项
        If e.Length < 2 Then
            If Main.cbTNoExt.Checked = True Then
            Else
                Return
            End If

        Else
            If Main.cbTAu.Checked = True Then
                If My.Settings.audio_types.Contains(e) Then
                    GoTo TypeMatched
                End If
            End If

            If Main.cbTV.Checked = True Then
                If My.Settings.video_types.Contains(e) Then
                    GoTo TypeMatched
                End If
            End If

            If Main.cbTD.Checked = True Then
                If My.Settings.doc_types.Contains(e) Then
                    GoTo TypeMatched
                End If
            End If

            If Main.cbTI.Checked = True Then
                If My.Settings.image_types.Contains(e) Then
                    GoTo TypeMatched
                End If
            End If

            If Main.cbTAp.Checked = True Then
                If My.Settings.app_types.Contains(e) Then
                    GoTo TypeMatched
                End If
            End If

            If Main.cbTC.Checked = True Then
                If My.Settings.comed_types.Contains(e) Then
                    GoTo TypeMatched
                End If
            End If

            ' 其他全部
            If Main.cbTExt.Checked = True Then
                If e.Length > 2 Then
                    If Not (My.Settings.audio_types & My.Settings.video_types & My.Settings.doc_types & My.Settings.image_types & My.Settings.app_types & My.Settings.comed_types).Contains(e) Then
                        GoTo TypeMatched
                    End If
                End If
            End If

            ' 自定义
            If Main.cbTS.Checked = True Then
                If specifiedExts.Contains(e) Then
                Else
                    Return
                End If
            Else
                Return
            End If

TypeMatched:
        End If

        ' 排除
        If Main.cbTE.Checked = True AndAlso e.Length > 1 Then
            If excludedExts.Contains(e) Then
                Return
            End If
        End If

AddFile:
        ' Creates the size bucket on first use and then appends, so files of equal length gather
        ' in one list.
        If Not scannedResult.ContainsKey(f.Length) Then
            scannedResult.Add(f.Length, New List(Of String))
        End If

        scannedResult.Item(f.Length).Add(f.FullName)
    End Sub

    ''' <summary>
    ''' 开始对比
    ''' </summary>
    Public Sub CompareFiles(ByRef kvpFiles As KeyValuePair(Of Long, List(Of String)))
        ' Outside a build whose start path ends in "Debug", errors are resumed instead of raised.
        ' The Err.Number check below relies on this to skip unreadable files.
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' 暂停处理
        If Main.lFind.Tag.ToString = "P" Then
            Do While Main.lFind.Tag.ToString = "P"
                Threading.Thread.Sleep(10)
                Application.DoEvents()
            Loop
        End If

        ' HASH
        Dim MD5 As New MD5CryptoServiceProvider
        Dim fileStream As FileStream

        ' Sized for the 36 bytes read in partial mode. In full mode the reference is replaced by
        ' the MD5 result.
        Dim comEnd As Byte() = New Byte(35) {}

        ' Maps a fingerprint in hex to the files that produced it. Any key with more than one path
        ' is a duplicate set.
        Dim comTemp As New Dictionary(Of String, List(Of String))
        Dim cTHash As StringBuilder
        Dim cT As Integer

        ' Distinct drops a path listed twice, so a file cannot be paired with itself.
        For Each fn As String In kvpFiles.Value.Distinct    ' 本文件夹下文件集合
            If FileIO.FileSystem.FileExists(fn) Then
                ' Clearing first means the check after Close reflects only this file's open and
                ' read.
                Err.Clear()
                ' Every file in one call has the same length (the key), so all of them take the
                ' same branch and their fingerprints are comparable.
                If My.Settings.full Then
                    fileStream = New FileStream(fn, FileMode.Open, FileAccess.Read, FileShare.Read, 8192)
                    MD5.ComputeHash(fileStream)
                    comEnd = MD5.Hash

                Else
                    ' basesize is in megabytes. With basesize 16, files of 16,777,216 bytes or
                    ' more are compared by 36 raw bytes read from offset 995, not by a full hash.
                    ' Smaller files are always hashed whole.
                    If kvpFiles.Key >= My.Settings.basesize * 1048576 Then
                        fileStream = New FileStream(fn, FileMode.Open, FileAccess.Read, FileShare.Read)
                        fileStream.Seek(995, SeekOrigin.Begin)
                        fileStream.Read(comEnd, 0, 36)

                    Else
                        fileStream = New FileStream(fn, FileMode.Open, FileAccess.Read, FileShare.Read, 8192)
                        MD5.ComputeHash(fileStream)
                        comEnd = MD5.Hash

                    End If

                End If

                fileStream.Close()
                ' A file that could not be opened or read has no hash of its own and is left out.
                If Err.Number <> 0 Then Continue For

                cTHash = New StringBuilder

                ' Each byte becomes two uppercase hex digits: 32 characters for an MD5 hash, 72
                ' for the raw 36-byte sample.
                For Each cTB As Byte In comEnd
                    cTHash.Append(String.Format("{0:X2}", cTB))
                Next

                If Not comTemp.ContainsKey(cTHash.ToString) Then comTemp.Add(cTHash.ToString, New List(Of String))
                comTemp.Item(cTHash.ToString).Add(fn)

                Application.DoEvents()

            End If
        Next

        MD5.Clear()

        cT = 0

        ' Only fingerprints shared by at least two files become results.
        For Each kvpT As KeyValuePair(Of String, List(Of String)) In comTemp
            If kvpT.Value.Count > 1 Then
                ' The key is the size padded to 10 digits, a dot and a 4-digit group number, so
                ' string order follows size. For example, the second matching set among 2,048-byte
                ' files gets "0000002048.0001". The first set takes ".0000" and later sets use the
                ' running count cT.
                If comparedResult.ContainsKey(Format(kvpFiles.Key, "0000000000") & ".0000") Then
                    comparedResult.Add(Format(kvpFiles.Key, "0000000000") & "." & Format(cT, "0000"), kvpT.Value)
                Else
                    comparedResult.Add(Format(kvpFiles.Key, "0000000000") & ".0000", kvpT.Value)
                End If

                cT += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' 换算文件大小
    ''' </summary>
    Public Function IntelligentSize(originalSize As Long) As String
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        Dim sizeText As String = String.Empty

        ' Each band divides by 1024 per step and keeps fewer decimals as the unit shrinks.
        ' 1,572,864 gives "1.5 MB" and 5,368,709,120 gives "5 GB". KB values are rounded to whole
        ' numbers.
        Select Case originalSize
            Case Is >= 1099511627776L
                sizeText = Format(originalSize / 1024 / 1024 / 1024 / 1024, "#,0.###") & " TB"

            Case 1073741824 To 1099511627775
                sizeText = Format(originalSize / 1024 / 1024 / 1024, "#,0.##") & " GB"

            Case 1048576 To 1073741823
                sizeText = Format(originalSize / 1024 / 1024, "#,0.#") & " MB"

            Case 1024 To 1048575
                sizeText = Format(originalSize / 1024, "#,0") & " KB"

            ' Any count other than exactly 1, including 0, takes the plural word. No space is
            ' inserted before either byte word.
            Case Is <> 1
                sizeText = Format(originalSize, "#,0") + GetWord("bytes")

            Case Else
                sizeText = Format(originalSize, "#,0") + GetWord("byte")
        End Select

        Return sizeText
    End Function

    ''' <summary>
    ''' 显示授权信息
    ''' </summary>
    Public Sub DisplayLicense(ByRef inter As Form)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        Dim licenseInfo As String = String.Empty

        ' Each license type code selects one text entry. Any other code, including an empty one,
        ' shows the trial text.
        Select Case licenseType
            Case "SG"
                licenseInfo = GetWord("single_license_main")

            Case "PS"
                licenseInfo = GetWord("personal_license_main")

            Case "HM"
                licenseInfo = GetWord("home_license_main")

            Case "TM"
                ' The team and enterprise texts carry an "XXXX" placeholder, which is replaced by
                ' the licensed PC count with thousands separators (for example, 1500 shows as
                ' "1,500").
                licenseInfo = GetWord("team_license_main_cust").Replace("XXXX", Format(CInt(licensedPCs), "#,0"))

            Case "EP"
                licenseInfo = GetWord("enter_license_main_cust").Replace("XXXX", Format(CInt(licensedPCs), "#,0"))


            Case Else
                licenseInfo = GetWord("trial_version")
        End Select

        ' The form is checked only by its Name. For Main, an empty license type turns the label
        ' into an underlined, hand-cursor purchase prompt, and any other type shows the license
        ' text plainly.
        If inter.Name = "Main" Then
            If licenseType.Length < 1 Then
                Main.lLicType.Text = GetWord("buy_full")
                Main.lLicType.Cursor = Cursors.Hand
                Main.lLicType.Font = New Drawing.Font("Segoe UI", 15, FontStyle.Underline, GraphicsUnit.Pixel)

            Else
                Main.lLicType.Text = licenseInfo
                Main.lLicType.Cursor = Cursors.Default
                Main.lLicType.Font = New Drawing.Font("Segoe UI", 15, FontStyle.Regular, GraphicsUnit.Pixel)
            End If

            Main.lLicType.Visible = True

        Else
            ' The About label shows the text on one line by turning line feeds into spaces.
            About.lLicenseType.Text = licenseInfo.Replace(vbLf, " ")
        End If
    End Sub

    ''' <summary>
    ''' 初始化设置文件
    ''' </summary>
    Public Sub InitSettings()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        My.Settings.subfolders = True
        My.Settings.sys = True
        My.Settings.hidden = True
        My.Settings.basesize = 16
        My.Settings.full = True
        My.Settings.smart = True
        My.Settings.created = "L"
        My.Settings.path = "S"
        My.Settings.name = "S"

        My.Settings.play_sound = startPath & "\sounds\finished.wav"

        My.Settings.show_statistics = True

        My.Settings.show_tips = True
        My.Settings.keepempty = True
        My.Settings.theme = "Blue"
        My.Settings.hide_buttons = False

        ' Builds the default exclusion list: the Windows folder, Program Files, Program Files
        ' (x86) when the variable exists, and the common, local and roaming application data
        ' folders. The list is "|"-separated with bars at both ends, which the scans drop as empty
        ' entries.
        Dim exc As String = "|"
        exc &= Environment.GetEnvironmentVariable("WinDir")

        exc = exc & "|" & Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)

        Dim pF As String = String.Empty

        ' This variable is absent on systems without a separate 32-bit Program Files, so it is
        ' added only when non-empty.
        pF = Environment.GetEnvironmentVariable("ProgramFiles(x86)")

        If pF IsNot Nothing Then
            If pF.Length > 0 Then
                exc = exc & "|" & pF
            End If
        End If

        exc = exc & "|" & Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)

        exc = exc & "|" & Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        exc = exc & "|" & Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "|"

        My.Settings.exclude = exc

        ' Defaults are persisted at once so later reads of My.Settings see them.
        My.Settings.Save()
    End Sub

    Public Sub UpgradeSettings()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' The upgraded flag is saved right after the first Upgrade call, so the migration runs
        ' only once per settings store.
        If Not My.Settings.upgraded Then
            My.Settings.Upgrade()
            My.Settings.upgraded = True
            My.Settings.Save()
        End If
    End Sub

    ' Interface

    ''' <summary>
    ''' 操作提示
    ''' </summary>
    Public Sub WaitPrompt(prompt As String, ByRef f As Form, ByRef l As Label)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' The wait cursor and disabled form keep the user from acting while the caller blocks the
        ' UI thread.
        Cursor.Current = Cursors.WaitCursor
        f.Enabled = False

        l.Visible = True
        l.Text = prompt
        ' Centers the label in the client area. The halves are Doubles converted to whole pixels.
        ' For example, an 800-pixel-wide client and a 201-pixel label give 299.5, which becomes
        ' 300.
        l.Location = New Drawing.Point((f.ClientSize.Width - l.Width) / 2, (f.ClientSize.Height - l.Height) / 2)

        l.BringToFront()
        ' Refresh paints the prompt now, because the work that follows may not let the message
        ' loop run.
        f.Refresh()
    End Sub

    ''' <summary>
    ''' 操作完毕
    ''' </summary>
    Public Sub AfterPrompt(ByRef f As Form, ByRef l As Label)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        Cursor.Current = Cursors.Default
        l.Visible = False
        f.Enabled = True
    End Sub

    ''' <summary>
    ''' 查找文字
    ''' </summary>
    ''' <param name="entry">项目名称</param>
    ''' <returns>输出文字</returns>
    Public Function GetWord(entry As String) As String
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' Keys are lower-cased before lookup. When xeL has no entry, the key itself is returned,
        ' so a missing translation shows its key rather than blank text.
        If xeL.Item(entry.ToLower) IsNot Nothing Then
            GetWord = xeL.Item(entry.ToLower).GetAttribute("text")

        Else
            GetWord = entry

        End If
    End Function

    ''' <summary>
    ''' 更换语系时重新载入所有窗体语言
    ''' </summary>
    Public Sub ReloadInterfacesWithLang()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' Each secondary form is disposed and its default instance set to Nothing, so the next
        ' access builds a fresh form that loads text in the new language. Main is kept and
        ' relabelled in place.
        About.Dispose()
        About = Nothing

        DrivesSelector.Dispose()
        DrivesSelector = Nothing

        FFSelector.Dispose()
        FFSelector = Nothing

        Options.Dispose()
        Options = Nothing

        CheckByPaths.Dispose()
        CheckByPaths = Nothing

        DelProgress.Dispose()
        DelProgress = Nothing

        Main.LoadLangText()
        DisplayLicense(Main)
    End Sub

    Public Sub OpenRes(uri As String)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' The target is quoted and handed to Explorer, which opens a web address in the browser or
        ' a file with its associated program.
        Shell("explorer """ & uri & """", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' 购买
    ''' </summary>
    Public Sub Purchase(Optional bPiao As Boolean = False)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        Select Case My.Settings.lang
            Case "de"
                ' The order link for the current language is opened. When bPiao is True, the
                ' "source=ui" tag in it becomes "source=bpiao".
                OpenRes(My.Settings.u_order_de.Replace("source=ui", IIf(bPiao = True, "source=bpiao", "source=ui").ToString))

            Case "fr"
                OpenRes(My.Settings.u_order_fr.Replace("source=ui", IIf(bPiao = True, "source=bpiao", "source=ui").ToString))

            Case "sc"
                OpenRes(My.Settings.u_order_sc.Replace("source=ui", IIf(bPiao = True, "source=bpiao", "source=ui").ToString))

            Case "tc"
                OpenRes(My.Settings.u_order_tc.Replace("source=ui", IIf(bPiao = True, "source=bpiao", "source=ui").ToString))


            Case Else
                OpenRes(My.Settings.u_order.Replace("source=ui", IIf(bPiao = True, "source=bpiao", "source=ui").ToString))
        End Select
    End Sub

    ''' <summary>
    ''' 因为没有购买，没有得到文件大小
    ''' 强行购买
    ''' </summary>
    Public Sub VGetFileSize()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' A confirming answer opens the order page tagged source=bpiao. Whatever the answer, End
        ' then terminates the program.
        If MsgBox(GetWord("bpiao"), MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + vbMsgBoxSetForeground) = MsgBoxResult.Yes Then Purchase(True)

        End
        Application.Exit()
    End Sub

    ''' <summary>
    ''' 更新授权
    ''' </summary>
    Public Sub InputKey(ByRef f As Form, ByRef l As Label)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        Dim strInput As String

nextKey:
        ' An empty or cancelled entry ends the routine. The nextKey label lets a wrong key bring
        ' the prompt back.
        strInput = InputBox(GetWord("input_key_prompt"), "", "").Trim

        If strInput.Length < 1 Then
            Return
        End If

        WaitPrompt(GetWord("verifying"), f, l)
        ' An empty result means the key was accepted. Otherwise the result is an error code
        ' handled below. The license fields passed in are read afterwards to build the stored
        ' value.
        Dim lic As String = General.VerifyLicense(strInput, "D2FP", licCompany, licUser, licenseType, licensedPCs, licExpire)
        AfterPrompt(f, l)
        ' The license label is refreshed before the result is examined, so it shows whatever the
        ' license fields hold after verification.
        DisplayLicense(Main)

        If lic.Length > 0 Then
            Select Case lic
                Case "ERR_KEY"
                    MsgBox(GetWord("error_key"), MsgBoxStyle.Exclamation)
                    ' Only a wrong key asks again. Connection, expiry and PC-count errors show a
                    ' message and end the routine, and an unlisted code returns silently.
                    GoTo nextKey

                Case "ERR_CONN"
                    MsgBox(GetWord("internet_err"), MsgBoxStyle.Exclamation)

                Case "ERR_TIME"
                    If MsgBox(GetWord("lic_expi") & vbNewLine & vbNewLine & GetWord("renew_lic"), MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel) = MsgBoxResult.Yes Then Purchase()

                Case "ERR_PCS"
                    If MsgBox(GetWord("used_up_pcs"), MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel) = MsgBoxResult.Yes Then Purchase()

            End Select

            Return
        Else
            ' The license fields are joined with "|!", encoded as UTF-8 then Base64, and appended
            ' to the support address to form u_show_help. The key itself is saved alongside.
            Dim regValue As String = licCompany & "|!" & licUser & "|!" & licenseType & "|!" & licensedPCs & "|!" & licExpire

            My.Settings.u_show_help = My.Settings.u_support & "/" & Convert.ToBase64String(Encoding.UTF8.GetBytes(regValue))
            My.Settings.key = strInput
            My.Settings.Save()

            MsgBox(GetWord("congratulation"), MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Each control's AccessibleDescription key gives its text, on a secondary
    ''' form and everything it holds.
    ''' </summary>
    Public Sub LoadFormText(c As Control)
        If c.AccessibleDescription IsNot Nothing AndAlso c.AccessibleDescription.Length > 0 Then c.Text = GetWord(c.AccessibleDescription)

        ' Children are visited whether or not the parent had a key, so nested controls on panels
        ' and group boxes are reached too.
        For Each child As Control In c.Controls
            LoadFormText(child)
        Next
    End Sub
End Module
