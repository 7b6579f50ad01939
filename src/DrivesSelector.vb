Imports System.IO

''' <summary>
''' Lists the drives for the user to tick; OK makes them the chosen drives of Main's scope.
''' </summary>
Public Class DrivesSelector

    ' The drive names, in the order of clbDrives' items.
    Private ReadOnly _names As New List(Of String)

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadFormText(Me)
        clbDrives.Items.Clear()
        _names.Clear()
        For Each di As DriveInfo In DriveInfo.GetDrives()
            If di.IsReady Then
                ' The same "label (name)" that LoadScanScope writes into tbDrives.
                Dim vlb As String = di.VolumeLabel & " (" & di.Name.ToUpper.Replace(":\", ":") & ")"
                If di.DriveType = DriveType.Network Then vlb = New IWshRuntimeLibrary.FileSystemObjectClass().GetDrive(di.Name).ShareName & " (" & di.Name.ToUpper.Replace(":\", ":") & ")"
                _names.Add(di.Name)
                clbDrives.Items.Add(vlb, selectedDrives.Contains(di.Name))
            End If
        Next
    End Sub

    Private Sub bOK_Click(sender As Object, e As EventArgs) Handles bOK.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        selectedDrives.Clear()
        For Each i As Integer In clbDrives.CheckedIndices
            selectedDrives.Add(_names(i))
        Next
        Main.tbDrives.Text = String.Join(", ", clbDrives.CheckedItems.Cast(Of String))
        Main.rbSpecify.Checked = True
        DialogResult = DialogResult.OK
    End Sub

End Class
