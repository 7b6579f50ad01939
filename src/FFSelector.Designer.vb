<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FFSelector
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lTip As System.Windows.Forms.Label
    Friend WithEvents bFolder As System.Windows.Forms.Button
    Friend WithEvents bFiles As System.Windows.Forms.Button
    Friend WithEvents bClose As System.Windows.Forms.Button
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lTip = New System.Windows.Forms.Label()
        Me.bFolder = New System.Windows.Forms.Button()
        Me.bFiles = New System.Windows.Forms.Button()
        Me.bClose = New System.Windows.Forms.Button()
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        Me.lTip.AccessibleDescription = "select_ff_tip"
        Me.lTip.Location = New System.Drawing.Point(12, 12)
        Me.lTip.Name = "lTip"
        Me.lTip.Size = New System.Drawing.Size(336, 40)
        Me.bFolder.AccessibleDescription = "add_folder"
        Me.bFolder.Location = New System.Drawing.Point(12, 60)
        Me.bFolder.Name = "bFolder"
        Me.bFolder.Size = New System.Drawing.Size(164, 26)
        Me.bFiles.AccessibleDescription = "add_files"
        Me.bFiles.Location = New System.Drawing.Point(184, 60)
        Me.bFiles.Name = "bFiles"
        Me.bFiles.Size = New System.Drawing.Size(164, 26)
        Me.bClose.AccessibleDescription = "close"
        Me.bClose.Location = New System.Drawing.Point(258, 100)
        Me.bClose.Name = "bClose"
        Me.bClose.Size = New System.Drawing.Size(90, 26)
        Me.bClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ofd.Multiselect = True
        Me.AccessibleDescription = "ff_title"
        Me.ClientSize = New System.Drawing.Size(360, 138)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lTip, Me.bFolder, Me.bFiles, Me.bClose})
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FFSelector"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.CancelButton = Me.bClose
        Me.ResumeLayout(False)
    End Sub

End Class
