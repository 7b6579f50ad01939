Imports System.Windows.Forms

Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents lHome As System.Windows.Forms.Label
    Friend WithEvents tsmiAllDup As ToolStripMenuItem
    Friend WithEvents tsmiZALVINIA As ToolStripMenuItem
    Friend WithEvents lLicense As System.Windows.Forms.Label
    Friend WithEvents lVirtual As System.Windows.Forms.Label
    Friend WithEvents lLicType As System.Windows.Forms.Label
    Friend WithEvents cmsLicense As ContextMenuStrip
    Friend WithEvents tsmiLBuy As ToolStripMenuItem
    Friend WithEvents tsmiLInput As ToolStripMenuItem
    Friend WithEvents tsmiLRetrieve As ToolStripMenuItem
    Friend WithEvents tbDrives As TextBox
    Friend WithEvents rbFF As RadioButton
    Friend WithEvents lbFF As ListBox
    Friend WithEvents lOpt As System.Windows.Forms.Label
    Friend WithEvents lLoad As System.Windows.Forms.Label
    Friend WithEvents cbTS As CheckBox
    Friend WithEvents tbTS As TextBox
    Friend WithEvents llSelDrives As LinkLabel
    Friend WithEvents llSelFF As LinkLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents cbSE As CheckBox
    Friend WithEvents lLang As Label
    Friend WithEvents cmsLangs As ContextMenuStrip
    Friend WithEvents tsmiNew As ToolStripMenuItem
    Friend WithEvents tsmiHTrans As ToolStripMenuItem
    Friend WithEvents llResetRes As LinkLabel
    Friend WithEvents llResetSizes As LinkLabel
    Friend WithEvents llResetTypes As LinkLabel
    Friend WithEvents pProgress As Panel
    Friend WithEvents lProgText As Label
    Friend WithEvents tBg As Timer
    Friend WithEvents tbTE As TextBox
    Friend WithEvents cbTE As CheckBox
    Friend WithEvents tsmiRecommend As ToolStripMenuItem
    Friend WithEvents cmsThemes As ContextMenuStrip
    Friend WithEvents tsmiGray As ToolStripMenuItem
    Friend WithEvents tsmiBlue As ToolStripMenuItem
    Friend WithEvents tsmiEggplant As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents tsmi139Mail As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents lHideShow As Label
    Friend WithEvents lBorder As Label
    Friend WithEvents tDS As System.Windows.Forms.Timer
    Friend WithEvents tLK As Timer
    Friend WithEvents tsmiVFS As ToolStripMenuItem
    Friend WithEvents tsmiVCU As ToolStripMenuItem
End Class
