Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents lPrompt As System.Windows.Forms.Label
    Friend WithEvents cmsMore As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLatest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents lProgress As System.Windows.Forms.Label
    Friend WithEvents pBanner As System.Windows.Forms.Panel
    Friend WithEvents lEFN As System.Windows.Forms.Label
    Friend WithEvents lFind As System.Windows.Forms.Label
    Friend WithEvents pDrives As System.Windows.Forms.Panel
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents rbExcept As System.Windows.Forms.RadioButton
    Friend WithEvents cbCD As System.Windows.Forms.CheckBox
    Friend WithEvents lDrives As System.Windows.Forms.Label
    Friend WithEvents rbSpecify As System.Windows.Forms.RadioButton
    Friend WithEvents lReset As System.Windows.Forms.Label
    Friend WithEvents cbSystem As System.Windows.Forms.CheckBox
    Friend WithEvents cbNetwork As System.Windows.Forms.CheckBox
    Friend WithEvents tsmiSupport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pSize As System.Windows.Forms.Panel
    Friend WithEvents cbST As System.Windows.Forms.CheckBox
    Friend WithEvents cbSS As System.Windows.Forms.CheckBox
    Friend WithEvents cbSM As System.Windows.Forms.CheckBox
    Friend WithEvents cbSL As System.Windows.Forms.CheckBox
    Friend WithEvents cbSG As System.Windows.Forms.CheckBox
    Friend WithEvents cbSH As System.Windows.Forms.CheckBox
    Friend WithEvents cbSA As System.Windows.Forms.CheckBox
    Friend WithEvents lSizes As System.Windows.Forms.Label
    Friend WithEvents lLogo As System.Windows.Forms.Label
    Friend WithEvents lTypes As System.Windows.Forms.Label
    Friend WithEvents pTypes As System.Windows.Forms.Panel
    Friend WithEvents cbTC As System.Windows.Forms.CheckBox
    Friend WithEvents cbTAp As System.Windows.Forms.CheckBox
    Friend WithEvents cbTI As System.Windows.Forms.CheckBox
    Friend WithEvents cbTD As System.Windows.Forms.CheckBox
    Friend WithEvents cbTAu As System.Windows.Forms.CheckBox
    Friend WithEvents cbTV As System.Windows.Forms.CheckBox
    Friend WithEvents cbTA As System.Windows.Forms.CheckBox
    Friend WithEvents cbTExt As System.Windows.Forms.CheckBox
    Friend WithEvents cbTNoExt As System.Windows.Forms.CheckBox
    Friend WithEvents lCurrent As System.Windows.Forms.Label
    Friend WithEvents lHelp As System.Windows.Forms.Label
    Friend WithEvents lThemes As System.Windows.Forms.Label
    Friend WithEvents lFB As System.Windows.Forms.Label
    Friend WithEvents lTwitter As System.Windows.Forms.Label
    Friend WithEvents lVideo As System.Windows.Forms.Label
    Friend WithEvents lAbout As System.Windows.Forms.Label
    Friend WithEvents lMore As System.Windows.Forms.Label

End Class
