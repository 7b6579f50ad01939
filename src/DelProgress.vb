''' <summary>
''' Shows which checked file Result is deleting, and how far it has come.
''' </summary>
Public Class DelProgress

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadFormText(Me)
    End Sub

End Class
