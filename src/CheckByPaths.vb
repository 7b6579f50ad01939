''' <summary>
''' Names the folders, one a line, whose items Result checks.
''' </summary>
Public Class CheckByPaths

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadFormText(Me)
    End Sub

    Private Sub bBrowse_Click(sender As Object, e As EventArgs) Handles bBrowse.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        If fbd.ShowDialog(Me) = DialogResult.OK Then tbPaths.AppendText(fbd.SelectedPath & vbNewLine)
    End Sub

End Class
