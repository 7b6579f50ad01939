' Applies a colour theme and lays out the drive, size and file-list panels on the main form, runs
' three one-shot timers that may call SelfService.VGetFileSize, and adds dropped files to lbFF.
' SetTheme fills the shared Declarer.theme table first, and then every control reads its colours
' from that table, so the table must be filled before any colour is read. Every handler turns on
' On Error Resume Next unless Declarer.startPath ends in "Debug", so errors only surface when
' running from such a folder.
Imports System.IO
Imports TSSFL.UIControl

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Public Sub SetTheme()
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Clearing first lets SetTheme be called again on a theme change without adding duplicate
        ' keys. An unlisted theme name, or a "cust" value of five characters or fewer, leaves the
        ' table empty, so every later lookup below fails and is skipped outside Debug.
        Declarer.theme.Clear()
        If My.Settings.theme.Trim.Length < 1 Then My.Settings.theme = "Blue"
        Select Case My.Settings.theme
            Case "Gray"
                Declarer.theme.Add("main", Color.FromArgb(103, 103, 103))
                Declarer.theme.Add("highlight", Color.FromArgb(77, 77, 77))
                Declarer.theme.Add("title", Color.FromArgb(217, 217, 217))
                Declarer.theme.Add("banner", Color.FromArgb(79, 79, 79))
                Declarer.theme.Add("link", Color.FromArgb(4, 165, 240))
            Case "Blue"
                Declarer.theme.Add("main", Color.FromArgb(93, 107, 153))
                Declarer.theme.Add("highlight", Color.FromArgb(64, 80, 141))
                Declarer.theme.Add("title", Color.FromArgb(204, 213, 240))
                Declarer.theme.Add("banner", Color.FromArgb(59, 79, 129))
                Declarer.theme.Add("link", Color.FromArgb(4, 165, 240))
            Case "Eggplant"
                Declarer.theme.Add("main", Color.FromArgb(106, 98, 123))
                Declarer.theme.Add("highlight", Color.FromArgb(136, 129, 149))
                Declarer.theme.Add("title", Color.FromArgb(151, 145, 163))
                Declarer.theme.Add("banner", Color.FromArgb(75, 70, 87))
                Declarer.theme.Add("link", Color.FromArgb(0, 128, 192))
            Case "139Mail"
                Declarer.theme.Add("main", Color.FromArgb(129, 106, 82))
                Declarer.theme.Add("highlight", Color.FromArgb(148, 129, 104))
                Declarer.theme.Add("title", Color.FromArgb(168, 153, 127))
                Declarer.theme.Add("banner", Color.FromArgb(89, 73, 57))
                Declarer.theme.Add("link", Color.FromArgb(0, 128, 192))
            Case "cust"
                ' cust_theme holds five pipe-separated signed 32-bit ARGB integers in main,
                ' highlight, title, banner, link order. For example, -16777216 is 0xFF000000,
                ' which is opaque black.
                If My.Settings.cust_theme.Length > 5 Then
                    Dim cust() As String = My.Settings.cust_theme.Split("|"c)
                    Declarer.theme.Add("main", Color.FromArgb(CInt(cust(0))))
                    Declarer.theme.Add("highlight", Color.FromArgb(CInt(cust(1))))
                    Declarer.theme.Add("title", Color.FromArgb(CInt(cust(2))))
                    Declarer.theme.Add("banner", Color.FromArgb(CInt(cust(3))))
                    Declarer.theme.Add("link", Color.FromArgb(CInt(cust(4))))
                End If
        End Select
        Me.BackColor = Declarer.theme.Item("main")
        lDrives.BackColor = Declarer.theme.Item("title")
        lSizes.BackColor = Declarer.theme.Item("title")
        lTypes.BackColor = Declarer.theme.Item("title")
        lCurrent.BackColor = Declarer.theme.Item("title")
        llResetRes.BackColor = Declarer.theme.Item("title")
        llResetSizes.BackColor = Declarer.theme.Item("title")
        llResetTypes.BackColor = Declarer.theme.Item("title")
        llResetRes.LinkColor = Declarer.theme.Item("link")
        llResetSizes.LinkColor = Declarer.theme.Item("link")
        llResetTypes.LinkColor = Declarer.theme.Item("link")
        pBanner.BackColor = Declarer.theme.Item("banner")
        Dim cms As ContextMenuStrip, tsmi As ToolStripMenuItem
        ' Every ContextMenuStrip gets the banner-coloured hover renderer, but the menu whose Text
        ' is "THEMES" keeps its own item colours. Only top-level items are recoloured here;
        ' dropdown children are not visited.
        For Each cmp As Object In components.Components
            If TypeOf cmp Is ContextMenuStrip Then
                cms = DirectCast(cmp, ContextMenuStrip)
                cms.Renderer = New CMSMouseOverColorRenderer(Declarer.theme.Item("banner"))
                If cms.Text = "THEMES" Then Continue For
                For Each obj As Object In cms.Items
                    If TypeOf obj Is ToolStripMenuItem Then
                        tsmi = CType(obj, ToolStripMenuItem)
                        tsmi.BackColor = Declarer.theme.Item("main")
                        tsmi.ForeColor = Color.White
                    End If
                Next
            End If
        Next
        ' These two items are coloured directly, whether or not the loop above reached them.
        tsmiCust.BackColor = Declarer.theme.Item("main")
        tsmiCust.ForeColor = Color.White
        tsmiEdit.BackColor = Declarer.theme.Item("main")
        tsmiEdit.ForeColor = Color.White
    End Sub

    Private Sub HideShowButtons()
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        If My.Settings.hide_buttons Then
            lHideShow.Image = My.Resources.expand16
            tt.SetToolTip(lHideShow, SelfService.GetWord("show_buttons"))
            ' When hidden, pSize's bottom lines up with lReset's bottom and is brought to the
            ' front, so it covers lReset. When shown, pSize sits BS pixels above lReset.
            pSize.Top = lReset.Top + lReset.Height - pSize.Height
            pSize.BringToFront()
        Else
            lHideShow.Image = My.Resources.shrink16
            tt.SetToolTip(lHideShow, SelfService.GetWord("hide_buttons"))
            pSize.Top = lReset.Top - BS - pSize.Height
        End If
        ' Each size below is measured from the one set just before it, so the order matters:
        ' pSize, then lSizes, then pDrives, then lbFF and lBorder.
        lSizes.Top = pSize.Top - lSizes.Height
        llResetSizes.Top = lSizes.Top + 7
        pDrives.Height = lSizes.Top - BS - pDrives.Top
        lbFF.Height = pDrives.Height - lbFF.Top - BS - 2
        lBorder.Height = pDrives.Height - lBorder.Top - BS
    End Sub

    Private Sub tDS_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tDS.Tick
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        tDS.Stop()
        ' The executable length is converted to KB with CInt, which rounds. For example, 1,536,000
        ' bytes gives 1500; if tsmiVFS.Text is "1496", the difference is 4, which is more than 3,
        ' so the call is made.
        If Math.Abs(CInt(New FileInfo(Application.ExecutablePath).Length / 1024) - CInt(tsmiVFS.Text)) > 3 Then SelfService.VGetFileSize()
    End Sub

    Private Sub tLK_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tLK.Tick
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        tLK.Stop()
        ' A key matching "*-*-*" contains at least two hyphens. Because And does not
        ' short-circuit, both sides are always evaluated.
        If Declarer.licenseType.Length > 0 And Not My.Settings.key Like "*-*-*" Then SelfService.VGetFileSize()
    End Sub

    Private Sub tCU_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCU.Tick
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        tCU.Stop()
        If Declarer.licenseType.Length > 0 Then
            ' Blank entries from the "|" split are skipped. Each remaining entry is matched
            ' case-insensitively as a substring of the user or company name, so several matching
            ' entries call VGetFileSize several times.
            Dim cstmr() As String = Split(tsmiVCU.Text, "|")
            For Each csr As String In cstmr
                If csr.Trim.Length > 0 Then
                    If Declarer.licUser.ToLower.Contains(csr.ToLower) OrElse Declarer.licCompany.ToLower.Contains(csr.ToLower) Then SelfService.VGetFileSize()
                End If
            Next
        End If
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        If Environment.GetCommandLineArgs().Length > 1 Then
            ' Only the first argument is checked; "/F" or "/f" opens the find action as if lFind
            ' were clicked.
            If Environment.GetCommandLineArgs()(1).ToLower = "/f" Then lFind_Click(lFind, New EventArgs)
        End If
    End Sub

    Private Sub lbFF_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lbFF.DragEnter
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Every drag is accepted here whatever it carries; DragDrop ignores anything that is not a
        ' file list.
        e.Effect = DragDropEffects.All
    End Sub

    Private Sub lbFF_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lbFF.DragDrop
        Dim added As Boolean
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' The hint is removed before the duplicate check, so it is neither compared against
            ' the dropped files nor left beside them.
            ClearDragHint()
            Dim Files() As String = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
            For Each strFile As String In Files
                For Each itm As Object In lbFF.Items
                    ' The comparison is case-insensitive and also covers paths added earlier in
                    ' the same drop. The GoTo acts as a continue for the outer loop.
                    If strFile.ToLower = itm.ToString.ToLower Then
                        GoTo Nxt_File
                    End If
                Next
                lbFF.Items.Add(strFile)
                added = True
Nxt_File:
            Next
        End If
        ' rbFF is selected only when at least one new path was actually added.
        If added Then rbFF.Checked = True
    End Sub

    ''' <summary>
    ''' Takes out the drag hint that LoadLangText puts into an empty lbFF, so it is not taken for a
    ''' path.
    ''' </summary>
    Friend Sub ClearDragHint()
        ' Clearing happens only when the hint is the sole entry, so a list that already holds
        ' paths is left alone.
        If lbFF.Items.Count = 1 AndAlso lbFF.Items.Item(0).ToString = GetWord("sup_drag") Then lbFF.Items.Clear()
    End Sub

End Class
