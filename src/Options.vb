''' <summary>
''' The comparison, smart selection and scan settings (rbDup), and the colours of the custom theme
''' (rbTheme). OK saves them; Cancel keeps the old values.
''' </summary>
Public Class Options

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadFormText(Me)
    End Sub

    ''' <summary>
    ''' Each time the dialog opens, it shows the stored settings.
    ''' </summary>
    Private Sub Me_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        If Not Visible Then Exit Sub
        With My.Settings
            cbFull.Checked = .full
            nudBasesize.Value = .basesize
            cbSmart.Checked = .smart
            rbCreatedL.Checked = .created = "L"
            rbCreatedE.Checked = .created = "E"
            rbPathS.Checked = .path = "S"
            rbPathL.Checked = .path = "L"
            rbNameS.Checked = .name = "S"
            rbNameL.Checked = .name = "L"
            cbKeepEmpty.Checked = .keepempty
            cbSubfolders.Checked = .subfolders
            cbSys.Checked = .sys
            cbHidden.Checked = .hidden
            tbExclude.Lines = .exclude.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
            tbSound.Text = .play_sound
        End With
        ' A stored custom theme is edited from its own colours, otherwise from the current theme.
        Dim swatches() As Label = {sMain, sHighlight, sTitle, sBanner, sLink}
        Dim cust() As String = My.Settings.cust_theme.Split("|"c)
        Dim keys() As String = {"main", "highlight", "title", "banner", "link"}
        For i As Integer = 0 To swatches.Length - 1
            If cust.Length = swatches.Length Then swatches(i).BackColor = Color.FromArgb(CInt(cust(i))) Else swatches(i).BackColor = theme(keys(i))
        Next
    End Sub

    Private Sub Pages_CheckedChanged(sender As Object, e As EventArgs) Handles rbDup.CheckedChanged, rbTheme.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        pDup.Visible = rbDup.Checked
        pTheme.Visible = rbTheme.Checked
    End Sub

    Private Sub Swatches_Click(sender As Object, e As EventArgs) Handles sMain.Click, sHighlight.Click, sTitle.Click, sBanner.Click, sLink.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim swatch As Label = sender
        cd.Color = swatch.BackColor
        If cd.ShowDialog(Me) = DialogResult.OK Then swatch.BackColor = cd.Color
    End Sub

    ''' <summary>
    ''' Saves the settings. On the theme page, the five colours become the custom theme, stored as
    ''' the ARGB integers joined with "|" that SetTheme reads, and the theme is applied.
    ''' </summary>
    Private Sub bOK_Click(sender As Object, e As EventArgs) Handles bOK.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        With My.Settings
            .full = cbFull.Checked
            .basesize = nudBasesize.Value
            .smart = cbSmart.Checked
            .created = If(rbCreatedE.Checked, "E", "L")
            .path = If(rbPathL.Checked, "L", "S")
            .name = If(rbNameL.Checked, "L", "S")
            .keepempty = cbKeepEmpty.Checked
            .subfolders = cbSubfolders.Checked
            .sys = cbSys.Checked
            .hidden = cbHidden.Checked
            .exclude = "|" & String.Join("|", tbExclude.Lines.Where(Function(l) l.Trim.Length > 0)) & "|"
            .play_sound = tbSound.Text
            If rbTheme.Checked Then
                .cust_theme = String.Join("|", {sMain, sHighlight, sTitle, sBanner, sLink}.Select(Function(l) l.BackColor.ToArgb.ToString))
                .theme = "cust"
            End If
            .Save()
        End With
        If rbTheme.Checked Then Main.SetTheme()
        DialogResult = DialogResult.OK
    End Sub

End Class
