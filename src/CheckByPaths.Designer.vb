<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CheckByPaths
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lTip As System.Windows.Forms.Label
    Friend WithEvents tbPaths As System.Windows.Forms.TextBox
    Friend WithEvents bBrowse As System.Windows.Forms.Button
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog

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
        Me.tbPaths = New System.Windows.Forms.TextBox()
        Me.bBrowse = New System.Windows.Forms.Button()
        Me.bOK = New System.Windows.Forms.Button()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        Me.lTip.AccessibleDescription = "check_paths_tip"
        Me.lTip.Location = New System.Drawing.Point(12, 12)
        Me.lTip.Name = "lTip"
        Me.lTip.Size = New System.Drawing.Size(396, 20)
        Me.tbPaths.Location = New System.Drawing.Point(12, 36)
        Me.tbPaths.Multiline = True
        Me.tbPaths.Name = "tbPaths"
        Me.tbPaths.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbPaths.Size = New System.Drawing.Size(396, 140)
        Me.tbPaths.WordWrap = False
        Me.bBrowse.AccessibleDescription = "browse"
        Me.bBrowse.Location = New System.Drawing.Point(12, 186)
        Me.bBrowse.Name = "bBrowse"
        Me.bBrowse.Size = New System.Drawing.Size(90, 26)
        Me.bOK.AccessibleDescription = "ok"
        Me.bOK.Location = New System.Drawing.Point(222, 186)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(90, 26)
        Me.bOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bCancel.AccessibleDescription = "cancel"
        Me.bCancel.Location = New System.Drawing.Point(318, 186)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(90, 26)
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AccessibleDescription = "check_title"
        Me.ClientSize = New System.Drawing.Size(420, 224)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lTip, Me.tbPaths, Me.bBrowse, Me.bOK, Me.bCancel})
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CheckByPaths"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.CancelButton = Me.bCancel
        Me.ResumeLayout(False)
    End Sub

End Class
