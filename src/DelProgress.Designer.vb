<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DelProgress
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lFile As System.Windows.Forms.Label
    Friend WithEvents pbDel As System.Windows.Forms.ProgressBar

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
        Me.lFile = New System.Windows.Forms.Label()
        Me.pbDel = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        Me.lFile.AutoEllipsis = True
        Me.lFile.Location = New System.Drawing.Point(12, 12)
        Me.lFile.Name = "lFile"
        Me.lFile.Size = New System.Drawing.Size(396, 20)
        Me.pbDel.Location = New System.Drawing.Point(12, 40)
        Me.pbDel.Name = "pbDel"
        Me.pbDel.Size = New System.Drawing.Size(396, 20)
        Me.AccessibleDescription = "deleting"
        Me.ClientSize = New System.Drawing.Size(420, 76)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lFile, Me.pbDel})
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DelProgress"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.ControlBox = False
    End Sub

End Class
