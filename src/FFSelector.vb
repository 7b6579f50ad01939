''' <summary>
''' Picks folders and files for Main's scope.
''' </summary>
Public Class FFSelector

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadFormText(Me)
    End Sub

    Private Sub bFolder_Click(sender As Object, e As EventArgs) Handles bFolder.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        If fbd.ShowDialog(Me) = DialogResult.OK Then AddPaths({fbd.SelectedPath})
    End Sub

    Private Sub bFiles_Click(sender As Object, e As EventArgs) Handles bFiles.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        If ofd.ShowDialog(Me) = DialogResult.OK Then AddPaths(ofd.FileNames)
    End Sub

    ''' <summary>
    ''' Adds each path to lbFF unless it is listed already, as a drop does, and selects rbFF.
    ''' </summary>
    Friend Sub AddPaths(paths As String())
        Main.ClearDragHint()
        For Each p As String In paths
            If Not Main.lbFF.Items.Cast(Of Object).Any(Function(itm) itm.ToString.ToLower = p.ToLower) Then Main.lbFF.Items.Add(p)
        Next
        Main.rbFF.Checked = True
    End Sub

End Class
