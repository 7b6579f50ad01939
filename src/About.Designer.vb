<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class About
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lName As System.Windows.Forms.Label
    Friend WithEvents lBuild As System.Windows.Forms.Label
    Friend WithEvents lCopyright As System.Windows.Forms.Label
    Friend WithEvents lLicenseType As System.Windows.Forms.Label
    Friend WithEvents bOK As System.Windows.Forms.Button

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
        Me.lName = New System.Windows.Forms.Label()
        Me.lBuild = New System.Windows.Forms.Label()
        Me.lCopyright = New System.Windows.Forms.Label()
        Me.lLicenseType = New System.Windows.Forms.Label()
        Me.bOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.lName.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lName.Location = New System.Drawing.Point(20, 20)
        Me.lName.Name = "lName"
        Me.lName.Size = New System.Drawing.Size(380, 26)
        Me.lBuild.Location = New System.Drawing.Point(20, 52)
        Me.lBuild.Name = "lBuild"
        Me.lBuild.Size = New System.Drawing.Size(380, 20)
        Me.lCopyright.Location = New System.Drawing.Point(20, 76)
        Me.lCopyright.Name = "lCopyright"
        Me.lCopyright.Size = New System.Drawing.Size(380, 20)
        Me.lLicenseType.Location = New System.Drawing.Point(20, 100)
        Me.lLicenseType.Name = "lLicenseType"
        Me.lLicenseType.Size = New System.Drawing.Size(380, 20)
        Me.bOK.AccessibleDescription = "ok"
        Me.bOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bOK.Location = New System.Drawing.Point(310, 136)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(90, 26)
        Me.AcceptButton = Me.bOK
        Me.AccessibleDescription = "about_title"
        Me.ClientSize = New System.Drawing.Size(420, 176)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lName, Me.lBuild, Me.lCopyright, Me.lLicenseType, Me.bOK})
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
    End Sub

End Class
