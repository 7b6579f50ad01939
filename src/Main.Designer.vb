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

    ' The designer's layout of the window. Each control's word key stands in AccessibleDescription
    ' and its tooltip key in AccessibleName, which LoadLangText reads.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmsMore = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLatest = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAllDup = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiZALVINIA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRecommend = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiVFS = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiVCU = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsLicense = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiLBuy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLInput = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLRetrieve = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsThemes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiGray = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiBlue = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEggplant = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi139Mail = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiCust = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsLangs = New System.Windows.Forms.ContextMenuStrip(Me.components)
        ' Mono's ContextMenuStrip(container) leaves the menu out of the container, where
        ' LoadLangText and SetTheme look for the menus.
        Me.components.Add(Me.cmsMore)
        Me.components.Add(Me.cmsLicense)
        Me.components.Add(Me.cmsThemes)
        Me.components.Add(Me.cmsLangs)
        Me.tBg = New System.Windows.Forms.Timer(Me.components)
        Me.tDS = New System.Windows.Forms.Timer(Me.components)
        Me.tLK = New System.Windows.Forms.Timer(Me.components)
        Me.tCU = New System.Windows.Forms.Timer(Me.components)
        Me.pBanner = New System.Windows.Forms.Panel()
        Me.lLogo = New System.Windows.Forms.Label()
        Me.lEFN = New System.Windows.Forms.Label()
        Me.lLicType = New System.Windows.Forms.Label()
        Me.lHome = New System.Windows.Forms.Label()
        Me.lHelp = New System.Windows.Forms.Label()
        Me.lLang = New System.Windows.Forms.Label()
        Me.lThemes = New System.Windows.Forms.Label()
        Me.lMore = New System.Windows.Forms.Label()
        Me.lAbout = New System.Windows.Forms.Label()
        Me.lLicense = New System.Windows.Forms.Label()
        Me.lFB = New System.Windows.Forms.Label()
        Me.lTwitter = New System.Windows.Forms.Label()
        Me.lVideo = New System.Windows.Forms.Label()
        Me.lDrives = New System.Windows.Forms.Label()
        Me.llResetRes = New System.Windows.Forms.LinkLabel()
        Me.pDrives = New System.Windows.Forms.Panel()
        Me.rbAll = New System.Windows.Forms.RadioButton()
        Me.rbExcept = New System.Windows.Forms.RadioButton()
        Me.cbSystem = New System.Windows.Forms.CheckBox()
        Me.cbCD = New System.Windows.Forms.CheckBox()
        Me.cbNetwork = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbSpecify = New System.Windows.Forms.RadioButton()
        Me.llSelDrives = New System.Windows.Forms.LinkLabel()
        Me.tbDrives = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbFF = New System.Windows.Forms.RadioButton()
        Me.llClsFF = New System.Windows.Forms.LinkLabel()
        Me.llSelFF = New System.Windows.Forms.LinkLabel()
        Me.lbFF = New System.Windows.Forms.ListBox()
        Me.lBorder = New System.Windows.Forms.Label()
        Me.lSizes = New System.Windows.Forms.Label()
        Me.llResetSizes = New System.Windows.Forms.LinkLabel()
        Me.pSize = New System.Windows.Forms.Panel()
        Me.cbSA = New System.Windows.Forms.CheckBox()
        Me.cbSG = New System.Windows.Forms.CheckBox()
        Me.cbSH = New System.Windows.Forms.CheckBox()
        Me.cbSL = New System.Windows.Forms.CheckBox()
        Me.cbSM = New System.Windows.Forms.CheckBox()
        Me.cbSS = New System.Windows.Forms.CheckBox()
        Me.cbST = New System.Windows.Forms.CheckBox()
        Me.cbSE = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lTypes = New System.Windows.Forms.Label()
        Me.llResetTypes = New System.Windows.Forms.LinkLabel()
        Me.pTypes = New System.Windows.Forms.Panel()
        Me.cbTA = New System.Windows.Forms.CheckBox()
        Me.cbTAu = New System.Windows.Forms.CheckBox()
        Me.cbTV = New System.Windows.Forms.CheckBox()
        Me.cbTD = New System.Windows.Forms.CheckBox()
        Me.cbTI = New System.Windows.Forms.CheckBox()
        Me.cbTAp = New System.Windows.Forms.CheckBox()
        Me.cbTC = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbTExt = New System.Windows.Forms.CheckBox()
        Me.cbTNoExt = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbTS = New System.Windows.Forms.CheckBox()
        Me.tbTS = New System.Windows.Forms.TextBox()
        Me.cbTE = New System.Windows.Forms.CheckBox()
        Me.tbTE = New System.Windows.Forms.TextBox()
        Me.lCurrent = New System.Windows.Forms.Label()
        Me.lPrompt = New System.Windows.Forms.Label()
        Me.pProgress = New System.Windows.Forms.Panel()
        Me.lProgText = New System.Windows.Forms.Label()
        Me.lVirtual = New System.Windows.Forms.Label()
        Me.lFind = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lReset = New System.Windows.Forms.Label()
        Me.lOpt = New System.Windows.Forms.Label()
        Me.lLoad = New System.Windows.Forms.Label()
        Me.lHideShow = New System.Windows.Forms.Label()
        Me.lProgress = New System.Windows.Forms.Label()
        Me.pBanner.SuspendLayout()
        Me.pDrives.SuspendLayout()
        Me.pSize.SuspendLayout()
        Me.pTypes.SuspendLayout()
        Me.pProgress.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmsMore
        '
        Me.cmsMore.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNew, Me.tsmiLatest, Me.ToolStripSeparator1, Me.tsmiSupport, Me.tsmiAllDup, Me.tsmiZALVINIA, Me.ToolStripSeparator2, Me.tsmiHTrans, Me.tsmiRecommend, Me.tsmiVFS, Me.tsmiVCU})
        Me.cmsMore.Name = "cmsMore"
        Me.tsmiNew.Name = "tsmiNew"
        Me.tsmiNew.AccessibleDescription = "whats_new"
        Me.tsmiLatest.Name = "tsmiLatest"
        Me.tsmiLatest.AccessibleDescription = "check_updates"
        Me.tsmiSupport.Name = "tsmiSupport"
        Me.tsmiSupport.AccessibleDescription = "support"
        Me.tsmiAllDup.Name = "tsmiAllDup"
        Me.tsmiAllDup.AccessibleDescription = "all_dup"
        Me.tsmiZALVINIA.Name = "tsmiZALVINIA"
        Me.tsmiZALVINIA.AccessibleDescription = "company"
        Me.tsmiHTrans.Name = "tsmiHTrans"
        Me.tsmiHTrans.AccessibleDescription = "help_translate"
        Me.tsmiRecommend.Name = "tsmiRecommend"
        Me.tsmiRecommend.AccessibleDescription = "recommend"
        ' tsmiVFS holds the size in KB of App.exe, and tsmiVCU the licensees that are refused.
        Me.tsmiVFS.Name = "tsmiVFS"
        Me.tsmiVFS.Text = "178"
        Me.tsmiVFS.Visible = False
        Me.tsmiVCU.Name = "tsmiVCU"
        Me.tsmiVCU.Text = "keygen|warez|crack"
        Me.tsmiVCU.Visible = False
        '
        'cmsLicense
        '
        Me.cmsLicense.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLBuy, Me.tsmiLInput, Me.tsmiLRetrieve})
        Me.cmsLicense.Name = "cmsLicense"
        Me.tsmiLBuy.Name = "tsmiLBuy"
        Me.tsmiLBuy.AccessibleDescription = "buy"
        Me.tsmiLInput.Name = "tsmiLInput"
        Me.tsmiLInput.AccessibleDescription = "input_key"
        Me.tsmiLRetrieve.Name = "tsmiLRetrieve"
        Me.tsmiLRetrieve.AccessibleDescription = "retrieve_key"
        '
        'cmsThemes: each theme item wears its own theme's main colour.
        '
        Me.cmsThemes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiGray, Me.tsmiBlue, Me.tsmiEggplant, Me.tsmi139Mail, Me.ToolStripSeparator3, Me.tsmiCust})
        Me.cmsThemes.Name = "cmsThemes"
        Me.cmsThemes.Text = "THEMES"
        Me.tsmiGray.Name = "tsmiGray"
        Me.tsmiGray.AccessibleDescription = "gray"
        Me.tsmiGray.BackColor = System.Drawing.Color.FromArgb(103, 103, 103)
        Me.tsmiGray.ForeColor = System.Drawing.Color.White
        Me.tsmiBlue.Name = "tsmiBlue"
        Me.tsmiBlue.AccessibleDescription = "blue"
        Me.tsmiBlue.BackColor = System.Drawing.Color.FromArgb(93, 107, 153)
        Me.tsmiBlue.ForeColor = System.Drawing.Color.White
        Me.tsmiEggplant.Name = "tsmiEggplant"
        Me.tsmiEggplant.AccessibleDescription = "eggplant"
        Me.tsmiEggplant.BackColor = System.Drawing.Color.FromArgb(106, 98, 123)
        Me.tsmiEggplant.ForeColor = System.Drawing.Color.White
        Me.tsmi139Mail.Name = "tsmi139Mail"
        Me.tsmi139Mail.AccessibleDescription = "mail139"
        Me.tsmi139Mail.BackColor = System.Drawing.Color.FromArgb(129, 106, 82)
        Me.tsmi139Mail.ForeColor = System.Drawing.Color.White
        Me.tsmiCust.Name = "tsmiCust"
        Me.tsmiCust.AccessibleDescription = "custom"
        Me.tsmiCust.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEdit})
        Me.tsmiEdit.Name = "tsmiEdit"
        Me.tsmiEdit.AccessibleDescription = "edit_custom"
        '
        'cmsLangs
        '
        Me.cmsLangs.Name = "cmsLangs"
        '
        'Timers
        '
        Me.tBg.Enabled = True
        Me.tBg.Interval = 300
        Me.tDS.Enabled = True
        Me.tDS.Interval = 2000
        Me.tLK.Enabled = True
        Me.tLK.Interval = 3000
        Me.tCU.Enabled = True
        Me.tCU.Interval = 4000
        '
        'pBanner
        '
        Me.pBanner.Controls.AddRange(New System.Windows.Forms.Control() {Me.lLogo, Me.lEFN, Me.lLicType, Me.lHome, Me.lHelp, Me.lLang, Me.lThemes, Me.lMore, Me.lAbout, Me.lLicense, Me.lFB, Me.lTwitter, Me.lVideo})
        Me.pBanner.Location = New System.Drawing.Point(0, 0)
        Me.pBanner.Name = "pBanner"
        Me.pBanner.Size = New System.Drawing.Size(800, 72)
        Me.pBanner.ForeColor = System.Drawing.Color.White
        Me.lLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lLogo.Location = New System.Drawing.Point(10, 10)
        Me.lLogo.Name = "lLogo"
        Me.lLogo.Size = New System.Drawing.Size(52, 52)
        Me.lLogo.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold)
        Me.lLogo.Text = "D"
        Me.lLogo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lEFN.AutoSize = True
        Me.lEFN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lEFN.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lEFN.Location = New System.Drawing.Point(66, 10)
        Me.lEFN.Name = "lEFN"
        Me.lLicType.AutoSize = True
        Me.lLicType.Location = New System.Drawing.Point(68, 40)
        Me.lLicType.Name = "lLicType"
        Me.lLicType.Visible = False
        BannerButton(Me.lHome, "lHome", "home", 384, 6)
        BannerButton(Me.lHelp, "lHelp", "help", 453, 6)
        BannerButton(Me.lLang, "lLang", "language", 522, 6)
        BannerButton(Me.lThemes, "lThemes", "themes", 591, 6)
        BannerButton(Me.lMore, "lMore", "more", 660, 6)
        BannerButton(Me.lAbout, "lAbout", "about", 730, 6)
        BannerButton(Me.lLicense, "lLicense", "license", 522, 38)
        BannerButton(Me.lFB, "lFB", "facebook", 591, 38)
        BannerButton(Me.lTwitter, "lTwitter", "twitter", 660, 38)
        BannerButton(Me.lVideo, "lVideo", "video", 730, 38)
        '
        'lDrives, pDrives
        '
        TitleLabel(Me.lDrives, "lDrives", "scan_scope", 10, 82, 380)
        ResetLink(Me.llResetRes, "llResetRes", 89)
        Me.pDrives.BackColor = System.Drawing.Color.White
        Me.pDrives.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbAll, Me.rbExcept, Me.cbSystem, Me.cbCD, Me.cbNetwork, Me.Label1, Me.rbSpecify, Me.llSelDrives, Me.tbDrives, Me.Label2, Me.rbFF, Me.llClsFF, Me.llSelFF, Me.lbFF, Me.lBorder})
        Me.pDrives.Location = New System.Drawing.Point(10, 108)
        Me.pDrives.Name = "pDrives"
        Me.pDrives.Size = New System.Drawing.Size(380, 316)
        Choice(Me.rbAll, "rbAll", "all_drives", 10, 8)
        Choice(Me.rbExcept, "rbExcept", "all_except", 10, 32)
        Choice(Me.cbSystem, "cbSystem", "system_drive", 30, 56)
        Choice(Me.cbCD, "cbCD", "cd_drives", 150, 56)
        Choice(Me.cbNetwork, "cbNetwork", "network_drives", 260, 56)
        Separator(Me.Label1, "Label1", 10, 80, 360)
        Choice(Me.rbSpecify, "rbSpecify", "selected_drives", 10, 86)
        Link(Me.llSelDrives, "llSelDrives", "select", 310, 89)
        Me.tbDrives.Location = New System.Drawing.Point(30, 110)
        Me.tbDrives.Name = "tbDrives"
        Me.tbDrives.ReadOnly = True
        Me.tbDrives.Size = New System.Drawing.Size(340, 23)
        Separator(Me.Label2, "Label2", 10, 140, 360)
        Choice(Me.rbFF, "rbFF", "selected_ff", 10, 146)
        Link(Me.llClsFF, "llClsFF", "clear", 250, 149)
        Link(Me.llSelFF, "llSelFF", "add", 310, 149)
        Me.lBorder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lBorder.Location = New System.Drawing.Point(29, 171)
        Me.lBorder.Name = "lBorder"
        Me.lBorder.Size = New System.Drawing.Size(342, 136)
        Me.lbFF.AllowDrop = True
        Me.lbFF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbFF.HorizontalScrollbar = True
        Me.lbFF.IntegralHeight = False
        Me.lbFF.Location = New System.Drawing.Point(30, 172)
        Me.lbFF.Name = "lbFF"
        Me.lbFF.Size = New System.Drawing.Size(340, 133)
        '
        'lSizes, pSize
        '
        TitleLabel(Me.lSizes, "lSizes", "file_sizes", 10, 433, 380)
        ResetLink(Me.llResetSizes, "llResetSizes", 440)
        Me.pSize.BackColor = System.Drawing.Color.White
        Me.pSize.Controls.AddRange(New System.Windows.Forms.Control() {Me.cbSA, Me.cbSG, Me.cbSH, Me.cbSL, Me.cbSM, Me.cbSS, Me.cbST, Me.cbSE, Me.Label5})
        Me.pSize.Location = New System.Drawing.Point(10, 459)
        Me.pSize.Name = "pSize"
        Me.pSize.Size = New System.Drawing.Size(380, 92)
        Choice(Me.cbSA, "cbSA", "all_sizes", 10, 6)
        Choice(Me.cbSG, "cbSG", "size_g", 190, 6)
        Choice(Me.cbSH, "cbSH", "size_h", 10, 27)
        Choice(Me.cbSL, "cbSL", "size_l", 190, 27)
        Choice(Me.cbSM, "cbSM", "size_m", 10, 48)
        Choice(Me.cbSS, "cbSS", "size_s", 190, 48)
        Choice(Me.cbST, "cbST", "size_t", 10, 69)
        Choice(Me.cbSE, "cbSE", "size_e", 190, 69)
        Separator(Me.Label5, "Label5", 10, 26, 360)
        '
        'lTypes, pTypes
        '
        TitleLabel(Me.lTypes, "lTypes", "file_types", 400, 82, 390)
        ResetLink(Me.llResetTypes, "llResetTypes", 89)
        Me.pTypes.BackColor = System.Drawing.Color.White
        Me.pTypes.Controls.AddRange(New System.Windows.Forms.Control() {Me.cbTA, Me.cbTAu, Me.cbTV, Me.cbTD, Me.cbTI, Me.cbTAp, Me.cbTC, Me.Label3, Me.cbTExt, Me.cbTNoExt, Me.Label4, Me.cbTS, Me.tbTS, Me.cbTE, Me.tbTE})
        Me.pTypes.Location = New System.Drawing.Point(400, 108)
        Me.pTypes.Name = "pTypes"
        Me.pTypes.Size = New System.Drawing.Size(390, 232)
        Choice(Me.cbTA, "cbTA", "all_types", 10, 6)
        Choice(Me.cbTAu, "cbTAu", "audio", 10, 30)
        Choice(Me.cbTV, "cbTV", "video_files", 190, 30)
        Choice(Me.cbTD, "cbTD", "documents", 10, 54)
        Choice(Me.cbTI, "cbTI", "images", 190, 54)
        Choice(Me.cbTAp, "cbTAp", "applications", 10, 78)
        Choice(Me.cbTC, "cbTC", "archives", 190, 78)
        Separator(Me.Label3, "Label3", 10, 104, 370)
        Choice(Me.cbTExt, "cbTExt", "other_ext", 10, 110)
        Choice(Me.cbTNoExt, "cbTNoExt", "no_ext", 10, 134)
        Separator(Me.Label4, "Label4", 10, 160, 370)
        Choice(Me.cbTS, "cbTS", "only_types", 10, 168)
        Choice(Me.cbTE, "cbTE", "exclude_types", 10, 198)
        Me.tbTS.AccessibleDescription = "types_hint"
        Me.tbTS.AccessibleName = "types_tip"
        Me.tbTS.Location = New System.Drawing.Point(140, 166)
        Me.tbTS.Name = "tbTS"
        Me.tbTS.Size = New System.Drawing.Size(240, 23)
        Me.tbTS.Text = "Extensions"
        Me.tbTE.AccessibleDescription = "types_hint"
        Me.tbTE.AccessibleName = "types_tip"
        Me.tbTE.Location = New System.Drawing.Point(140, 196)
        Me.tbTE.Name = "tbTE"
        Me.tbTE.Size = New System.Drawing.Size(240, 23)
        Me.tbTE.Text = "Extensions"
        '
        'lCurrent, lPrompt, pProgress, the Find button
        '
        TitleLabel(Me.lCurrent, "lCurrent", "status", 400, 350, 390)
        Me.lPrompt.AccessibleDescription = "ready"
        Me.lPrompt.ForeColor = System.Drawing.Color.White
        Me.lPrompt.Location = New System.Drawing.Point(400, 380)
        Me.lPrompt.Name = "lPrompt"
        Me.lPrompt.Size = New System.Drawing.Size(390, 40)
        Me.lPrompt.AutoEllipsis = True
        Me.pProgress.BackColor = System.Drawing.Color.White
        Me.pProgress.Controls.Add(Me.lProgText)
        Me.pProgress.Location = New System.Drawing.Point(400, 424)
        Me.pProgress.Name = "pProgress"
        Me.pProgress.Size = New System.Drawing.Size(390, 20)
        Me.pProgress.Visible = False
        Me.lProgText.BackColor = System.Drawing.Color.FromArgb(0, 174, 29)
        Me.lProgText.ForeColor = System.Drawing.Color.White
        Me.lProgText.Location = New System.Drawing.Point(0, 0)
        Me.lProgText.Name = "lProgText"
        Me.lProgText.Size = New System.Drawing.Size(0, 20)
        Me.lVirtual.AccessibleName = "find_tip2"
        Me.lVirtual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lVirtual.Image = My.Resources.find128
        Me.lVirtual.Location = New System.Drawing.Point(400, 452)
        Me.lVirtual.Name = "lVirtual"
        Me.lVirtual.Size = New System.Drawing.Size(128, 128)
        Me.lFind.AccessibleDescription = "find_now"
        Me.lFind.AccessibleName = "find_tip2"
        Me.lFind.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lFind.Font = New System.Drawing.Font("Segoe UI", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lFind.ForeColor = System.Drawing.Color.White
        Me.lFind.Location = New System.Drawing.Point(528, 452)
        Me.lFind.Name = "lFind"
        Me.lFind.Size = New System.Drawing.Size(262, 128)
        Me.lFind.Tag = "S"
        Me.lFind.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Separator(Me.Label6, "Label6", 400, 444, 390)
        '
        'The lower buttons
        '
        BannerButton(Me.lReset, "lReset", "reset_all", 10, 560)
        BannerButton(Me.lOpt, "lOpt", "options", 125, 560)
        BannerButton(Me.lLoad, "lLoad", "load_list", 240, 560)
        Me.lReset.Size = New System.Drawing.Size(110, 30)
        Me.lOpt.Size = Me.lReset.Size
        Me.lLoad.Size = Me.lReset.Size
        Me.lHideShow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lHideShow.Location = New System.Drawing.Point(772, 582)
        Me.lHideShow.Name = "lHideShow"
        Me.lHideShow.Size = New System.Drawing.Size(16, 16)
        Me.lProgress.AutoSize = True
        Me.lProgress.BackColor = System.Drawing.Color.White
        Me.lProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lProgress.Name = "lProgress"
        Me.lProgress.Padding = New System.Windows.Forms.Padding(20)
        Me.lProgress.Visible = False
        '
        'Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lProgress, Me.pBanner, Me.llResetRes, Me.lDrives, Me.pDrives, Me.llResetSizes, Me.lSizes, Me.pSize, Me.llResetTypes, Me.lTypes, Me.pTypes, Me.lCurrent, Me.lPrompt, Me.pProgress, Me.Label6, Me.lVirtual, Me.lFind, Me.lReset, Me.lOpt, Me.lLoad, Me.lHideShow})
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.pBanner.ResumeLayout(False)
        Me.pBanner.PerformLayout()
        Me.pDrives.ResumeLayout(False)
        Me.pDrives.PerformLayout()
        Me.pSize.ResumeLayout(False)
        Me.pSize.PerformLayout()
        Me.pTypes.ResumeLayout(False)
        Me.pTypes.PerformLayout()
        Me.pProgress.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    ' The designer's shared settings for the window's kinds of control.
    Private Shared Sub BannerButton(l As Label, name As String, key As String, x As Integer, y As Integer)
        l.AccessibleDescription = key
        l.Cursor = System.Windows.Forms.Cursors.Hand
        l.ForeColor = System.Drawing.Color.White
        l.Location = New System.Drawing.Point(x, y)
        l.Name = name
        l.Size = New System.Drawing.Size(66, 28)
        l.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    End Sub

    Private Shared Sub TitleLabel(l As Label, name As String, key As String, x As Integer, y As Integer, width As Integer)
        l.AccessibleDescription = key
        l.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        l.Location = New System.Drawing.Point(x, y)
        l.Name = name
        l.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        l.Size = New System.Drawing.Size(width, 26)
        l.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    End Sub

    Private Shared Sub ResetLink(ll As LinkLabel, name As String, y As Integer)
        Link(ll, name, "reset", 300, y)
    End Sub

    Private Shared Sub Link(ll As LinkLabel, name As String, key As String, x As Integer, y As Integer)
        ll.AccessibleDescription = key
        ll.AutoSize = True
        ll.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        ll.Location = New System.Drawing.Point(x, y)
        ll.Name = name
    End Sub

    Private Shared Sub Choice(b As ButtonBase, name As String, key As String, x As Integer, y As Integer)
        b.AccessibleDescription = key
        b.AutoSize = True
        b.Location = New System.Drawing.Point(x, y)
        b.Name = name
    End Sub

    Private Shared Sub Separator(l As Label, name As String, x As Integer, y As Integer, width As Integer)
        l.BackColor = System.Drawing.Color.Gainsboro
        l.Location = New System.Drawing.Point(x, y)
        l.Name = name
        l.Size = New System.Drawing.Size(width, 1)
    End Sub

End Class
