<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Options
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents rbDup As System.Windows.Forms.RadioButton
    Friend WithEvents rbTheme As System.Windows.Forms.RadioButton
    Friend WithEvents pDup As System.Windows.Forms.Panel
    Friend WithEvents cbFull As System.Windows.Forms.CheckBox
    Friend WithEvents lBasesize As System.Windows.Forms.Label
    Friend WithEvents nudBasesize As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbSmart As System.Windows.Forms.CheckBox
    Friend WithEvents lCreated As System.Windows.Forms.Label
    Friend WithEvents pCreated As System.Windows.Forms.Panel
    Friend WithEvents rbCreatedL As System.Windows.Forms.RadioButton
    Friend WithEvents rbCreatedE As System.Windows.Forms.RadioButton
    Friend WithEvents lPath As System.Windows.Forms.Label
    Friend WithEvents pPath As System.Windows.Forms.Panel
    Friend WithEvents rbPathS As System.Windows.Forms.RadioButton
    Friend WithEvents rbPathL As System.Windows.Forms.RadioButton
    Friend WithEvents lName As System.Windows.Forms.Label
    Friend WithEvents pName As System.Windows.Forms.Panel
    Friend WithEvents rbNameS As System.Windows.Forms.RadioButton
    Friend WithEvents rbNameL As System.Windows.Forms.RadioButton
    Friend WithEvents cbKeepEmpty As System.Windows.Forms.CheckBox
    Friend WithEvents cbSubfolders As System.Windows.Forms.CheckBox
    Friend WithEvents cbSys As System.Windows.Forms.CheckBox
    Friend WithEvents cbHidden As System.Windows.Forms.CheckBox
    Friend WithEvents lExclude As System.Windows.Forms.Label
    Friend WithEvents tbExclude As System.Windows.Forms.TextBox
    Friend WithEvents lSound As System.Windows.Forms.Label
    Friend WithEvents tbSound As System.Windows.Forms.TextBox
    Friend WithEvents pTheme As System.Windows.Forms.Panel
    Friend WithEvents lMain As System.Windows.Forms.Label
    Friend WithEvents sMain As System.Windows.Forms.Label
    Friend WithEvents lHighlight As System.Windows.Forms.Label
    Friend WithEvents sHighlight As System.Windows.Forms.Label
    Friend WithEvents lTitle As System.Windows.Forms.Label
    Friend WithEvents sTitle As System.Windows.Forms.Label
    Friend WithEvents lBanner As System.Windows.Forms.Label
    Friend WithEvents sBanner As System.Windows.Forms.Label
    Friend WithEvents lLink As System.Windows.Forms.Label
    Friend WithEvents sLink As System.Windows.Forms.Label
    Friend WithEvents cd As System.Windows.Forms.ColorDialog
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
        Me.rbDup = New System.Windows.Forms.RadioButton()
        Me.rbTheme = New System.Windows.Forms.RadioButton()
        Me.pDup = New System.Windows.Forms.Panel()
        Me.cbFull = New System.Windows.Forms.CheckBox()
        Me.lBasesize = New System.Windows.Forms.Label()
        Me.nudBasesize = New System.Windows.Forms.NumericUpDown()
        Me.cbSmart = New System.Windows.Forms.CheckBox()
        Me.lCreated = New System.Windows.Forms.Label()
        Me.pCreated = New System.Windows.Forms.Panel()
        Me.rbCreatedL = New System.Windows.Forms.RadioButton()
        Me.rbCreatedE = New System.Windows.Forms.RadioButton()
        Me.lPath = New System.Windows.Forms.Label()
        Me.pPath = New System.Windows.Forms.Panel()
        Me.rbPathS = New System.Windows.Forms.RadioButton()
        Me.rbPathL = New System.Windows.Forms.RadioButton()
        Me.lName = New System.Windows.Forms.Label()
        Me.pName = New System.Windows.Forms.Panel()
        Me.rbNameS = New System.Windows.Forms.RadioButton()
        Me.rbNameL = New System.Windows.Forms.RadioButton()
        Me.cbKeepEmpty = New System.Windows.Forms.CheckBox()
        Me.cbSubfolders = New System.Windows.Forms.CheckBox()
        Me.cbSys = New System.Windows.Forms.CheckBox()
        Me.cbHidden = New System.Windows.Forms.CheckBox()
        Me.lExclude = New System.Windows.Forms.Label()
        Me.tbExclude = New System.Windows.Forms.TextBox()
        Me.lSound = New System.Windows.Forms.Label()
        Me.tbSound = New System.Windows.Forms.TextBox()
        Me.pTheme = New System.Windows.Forms.Panel()
        Me.lMain = New System.Windows.Forms.Label()
        Me.sMain = New System.Windows.Forms.Label()
        Me.lHighlight = New System.Windows.Forms.Label()
        Me.sHighlight = New System.Windows.Forms.Label()
        Me.lTitle = New System.Windows.Forms.Label()
        Me.sTitle = New System.Windows.Forms.Label()
        Me.lBanner = New System.Windows.Forms.Label()
        Me.sBanner = New System.Windows.Forms.Label()
        Me.lLink = New System.Windows.Forms.Label()
        Me.sLink = New System.Windows.Forms.Label()
        Me.cd = New System.Windows.Forms.ColorDialog()
        Me.bOK = New System.Windows.Forms.Button()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.rbDup.AccessibleDescription = "dup_options"
        Me.rbDup.AutoSize = True
        Me.rbDup.Location = New System.Drawing.Point(12, 10)
        Me.rbDup.Name = "rbDup"
        Me.rbTheme.AccessibleDescription = "theme_options"
        Me.rbTheme.AutoSize = True
        Me.rbTheme.Location = New System.Drawing.Point(200, 10)
        Me.rbTheme.Name = "rbTheme"
        Me.rbDup.Checked = True
        Me.pDup.Controls.AddRange(New System.Windows.Forms.Control() {Me.cbFull, Me.lBasesize, Me.nudBasesize, Me.cbSmart, Me.lCreated, Me.pCreated, Me.lPath, Me.pPath, Me.lName, Me.pName, Me.cbKeepEmpty, Me.cbSubfolders, Me.cbSys, Me.cbHidden, Me.lExclude, Me.tbExclude, Me.lSound, Me.tbSound})
        Me.pDup.Location = New System.Drawing.Point(0, 36)
        Me.pDup.Name = "pDup"
        Me.pDup.Size = New System.Drawing.Size(460, 420)
        Me.cbFull.AccessibleDescription = "full_compare"
        Me.cbFull.AutoSize = True
        Me.cbFull.Location = New System.Drawing.Point(12, 6)
        Me.cbFull.Name = "cbFull"
        Me.lBasesize.AccessibleDescription = "partial_from"
        Me.lBasesize.Location = New System.Drawing.Point(30, 30)
        Me.lBasesize.Name = "lBasesize"
        Me.lBasesize.Size = New System.Drawing.Size(320, 20)
        Me.nudBasesize.Location = New System.Drawing.Point(360, 28)
        Me.nudBasesize.Maximum = New Decimal(New Integer() {1048576, 0, 0, 0})
        Me.nudBasesize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudBasesize.Name = "nudBasesize"
        Me.nudBasesize.Size = New System.Drawing.Size(88, 23)
        Me.nudBasesize.Value = New Decimal(New Integer() {16, 0, 0, 0})
        Me.cbSmart.AccessibleDescription = "smart_select"
        Me.cbSmart.AutoSize = True
        Me.cbSmart.Location = New System.Drawing.Point(12, 58)
        Me.cbSmart.Name = "cbSmart"
        Me.lCreated.AccessibleDescription = "keep_created"
        Me.lCreated.Location = New System.Drawing.Point(30, 82)
        Me.lCreated.Name = "lCreated"
        Me.lCreated.Size = New System.Drawing.Size(230, 20)
        Me.pCreated.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbCreatedL, Me.rbCreatedE})
        Me.pCreated.Location = New System.Drawing.Point(260, 78)
        Me.pCreated.Name = "pCreated"
        Me.pCreated.Size = New System.Drawing.Size(200, 24)
        Me.rbCreatedL.AccessibleDescription = "later"
        Me.rbCreatedL.AutoSize = True
        Me.rbCreatedL.Location = New System.Drawing.Point(0, 2)
        Me.rbCreatedL.Name = "rbCreatedL"
        Me.rbCreatedE.AccessibleDescription = "earlier"
        Me.rbCreatedE.AutoSize = True
        Me.rbCreatedE.Location = New System.Drawing.Point(100, 2)
        Me.rbCreatedE.Name = "rbCreatedE"
        Me.lPath.AccessibleDescription = "keep_path"
        Me.lPath.Location = New System.Drawing.Point(30, 106)
        Me.lPath.Name = "lPath"
        Me.lPath.Size = New System.Drawing.Size(230, 20)
        Me.pPath.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbPathS, Me.rbPathL})
        Me.pPath.Location = New System.Drawing.Point(260, 102)
        Me.pPath.Name = "pPath"
        Me.pPath.Size = New System.Drawing.Size(200, 24)
        Me.rbPathS.AccessibleDescription = "shorter"
        Me.rbPathS.AutoSize = True
        Me.rbPathS.Location = New System.Drawing.Point(0, 2)
        Me.rbPathS.Name = "rbPathS"
        Me.rbPathL.AccessibleDescription = "longer"
        Me.rbPathL.AutoSize = True
        Me.rbPathL.Location = New System.Drawing.Point(100, 2)
        Me.rbPathL.Name = "rbPathL"
        Me.lName.AccessibleDescription = "keep_name"
        Me.lName.Location = New System.Drawing.Point(30, 130)
        Me.lName.Name = "lName"
        Me.lName.Size = New System.Drawing.Size(230, 20)
        Me.pName.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbNameS, Me.rbNameL})
        Me.pName.Location = New System.Drawing.Point(260, 126)
        Me.pName.Name = "pName"
        Me.pName.Size = New System.Drawing.Size(200, 24)
        Me.rbNameS.AccessibleDescription = "shorter"
        Me.rbNameS.AutoSize = True
        Me.rbNameS.Location = New System.Drawing.Point(0, 2)
        Me.rbNameS.Name = "rbNameS"
        Me.rbNameL.AccessibleDescription = "longer"
        Me.rbNameL.AutoSize = True
        Me.rbNameL.Location = New System.Drawing.Point(100, 2)
        Me.rbNameL.Name = "rbNameL"
        Me.cbKeepEmpty.AccessibleDescription = "keep_empty"
        Me.cbKeepEmpty.AutoSize = True
        Me.cbKeepEmpty.Location = New System.Drawing.Point(30, 154)
        Me.cbKeepEmpty.Name = "cbKeepEmpty"
        Me.cbSubfolders.AccessibleDescription = "subfolders"
        Me.cbSubfolders.AutoSize = True
        Me.cbSubfolders.Location = New System.Drawing.Point(12, 182)
        Me.cbSubfolders.Name = "cbSubfolders"
        Me.cbSys.AccessibleDescription = "skip_system"
        Me.cbSys.AutoSize = True
        Me.cbSys.Location = New System.Drawing.Point(12, 206)
        Me.cbSys.Name = "cbSys"
        Me.cbHidden.AccessibleDescription = "skip_hidden"
        Me.cbHidden.AutoSize = True
        Me.cbHidden.Location = New System.Drawing.Point(12, 230)
        Me.cbHidden.Name = "cbHidden"
        Me.lExclude.AccessibleDescription = "exclude_folders"
        Me.lExclude.Location = New System.Drawing.Point(12, 258)
        Me.lExclude.Name = "lExclude"
        Me.lExclude.Size = New System.Drawing.Size(436, 20)
        Me.tbExclude.Location = New System.Drawing.Point(12, 280)
        Me.tbExclude.Multiline = True
        Me.tbExclude.Name = "tbExclude"
        Me.tbExclude.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbExclude.Size = New System.Drawing.Size(436, 80)
        Me.tbExclude.WordWrap = False
        Me.lSound.AccessibleDescription = "finish_sound"
        Me.lSound.Location = New System.Drawing.Point(12, 368)
        Me.lSound.Name = "lSound"
        Me.lSound.Size = New System.Drawing.Size(436, 20)
        Me.tbSound.Location = New System.Drawing.Point(12, 390)
        Me.tbSound.Name = "tbSound"
        Me.tbSound.Size = New System.Drawing.Size(436, 23)
        Me.pTheme.Controls.AddRange(New System.Windows.Forms.Control() {Me.lMain, Me.sMain, Me.lHighlight, Me.sHighlight, Me.lTitle, Me.sTitle, Me.lBanner, Me.sBanner, Me.lLink, Me.sLink})
        Me.pTheme.Location = New System.Drawing.Point(0, 36)
        Me.pTheme.Name = "pTheme"
        Me.pTheme.Size = New System.Drawing.Size(460, 420)
        Me.pTheme.Visible = False
        Me.lMain.AccessibleDescription = "color_main"
        Me.lMain.Location = New System.Drawing.Point(10, 10)
        Me.lMain.Name = "lMain"
        Me.lMain.Size = New System.Drawing.Size(200, 24)
        Me.sMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sMain.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sMain.Location = New System.Drawing.Point(220, 10)
        Me.sMain.Name = "sMain"
        Me.sMain.Size = New System.Drawing.Size(80, 24)
        Me.lHighlight.AccessibleDescription = "color_highlight"
        Me.lHighlight.Location = New System.Drawing.Point(10, 44)
        Me.lHighlight.Name = "lHighlight"
        Me.lHighlight.Size = New System.Drawing.Size(200, 24)
        Me.sHighlight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sHighlight.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sHighlight.Location = New System.Drawing.Point(220, 44)
        Me.sHighlight.Name = "sHighlight"
        Me.sHighlight.Size = New System.Drawing.Size(80, 24)
        Me.lTitle.AccessibleDescription = "color_title"
        Me.lTitle.Location = New System.Drawing.Point(10, 78)
        Me.lTitle.Name = "lTitle"
        Me.lTitle.Size = New System.Drawing.Size(200, 24)
        Me.sTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sTitle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sTitle.Location = New System.Drawing.Point(220, 78)
        Me.sTitle.Name = "sTitle"
        Me.sTitle.Size = New System.Drawing.Size(80, 24)
        Me.lBanner.AccessibleDescription = "color_banner"
        Me.lBanner.Location = New System.Drawing.Point(10, 112)
        Me.lBanner.Name = "lBanner"
        Me.lBanner.Size = New System.Drawing.Size(200, 24)
        Me.sBanner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sBanner.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sBanner.Location = New System.Drawing.Point(220, 112)
        Me.sBanner.Name = "sBanner"
        Me.sBanner.Size = New System.Drawing.Size(80, 24)
        Me.lLink.AccessibleDescription = "color_link"
        Me.lLink.Location = New System.Drawing.Point(10, 146)
        Me.lLink.Name = "lLink"
        Me.lLink.Size = New System.Drawing.Size(200, 24)
        Me.sLink.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sLink.Location = New System.Drawing.Point(220, 146)
        Me.sLink.Name = "sLink"
        Me.sLink.Size = New System.Drawing.Size(80, 24)
        Me.cd.FullOpen = True
        Me.bOK.AccessibleDescription = "ok"
        Me.bOK.Location = New System.Drawing.Point(266, 464)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(90, 26)
        Me.bCancel.AccessibleDescription = "cancel"
        Me.bCancel.Location = New System.Drawing.Point(362, 464)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(90, 26)
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AccessibleDescription = "options_title"
        Me.ClientSize = New System.Drawing.Size(464, 500)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbDup, Me.rbTheme, Me.pDup, Me.pTheme, Me.bOK, Me.bCancel})
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.CancelButton = Me.bCancel
        Me.ResumeLayout(False)
    End Sub

End Class
