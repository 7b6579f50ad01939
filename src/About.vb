''' <summary>
''' The program's name, version and build, the copyright and the licence.
''' </summary>
Public Class About

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadFormText(Me)
        lName.Text = EFN & " v" & MAIN_VER
        lBuild.Text = GetWord("build") & " " & BUILD_VER
        lCopyright.Text = "Copyright © " & copyright
        DisplayLicense(Me)
    End Sub

End Class
