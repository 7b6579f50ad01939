<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DrivesSelector
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lTip As System.Windows.Forms.Label
    Friend WithEvents clbDrives As System.Windows.Forms.CheckedListBox
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents bCancel As System.Windows.Forms.Button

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
        Me.clbDrives = New System.Windows.Forms.CheckedListBox()
        Me.bOK = New System.Windows.Forms.Button()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.lTip.AccessibleDescription = "select_drives_tip"
        Me.lTip.Location = New System.Drawing.Point(12, 12)
        Me.lTip.Name = "lTip"
        Me.lTip.Size = New System.Drawing.Size(336, 20)
        Me.clbDrives.CheckOnClick = True
        Me.clbDrives.IntegralHeight = False
        Me.clbDrives.Location = New System.Drawing.Point(12, 36)
        Me.clbDrives.Name = "clbDrives"
        Me.clbDrives.Size = New System.Drawing.Size(336, 180)
        Me.bOK.AccessibleDescription = "ok"
        Me.bOK.Location = New System.Drawing.Point(162, 226)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(90, 26)
        Me.bCancel.AccessibleDescription = "cancel"
        Me.bCancel.Location = New System.Drawing.Point(258, 226)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(90, 26)
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AccessibleDescription = "drives_title"
        Me.ClientSize = New System.Drawing.Size(360, 264)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lTip, Me.clbDrives, Me.bOK, Me.bCancel})
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DrivesSelector"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.AcceptButton = Me.bOK
        Me.CancelButton = Me.bCancel
        Me.ResumeLayout(False)
    End Sub

End Class
