' Routes clicks from the form's link labels to one shared handler that switches on the sending
' control's Name: it resets groups of scan-filter checkboxes, opens dialogs and drop-down menus,
' opens language-specific web resources through OpenRes, and toggles a saved button-visibility
' setting. A second handler restores every location, size and type checkbox to its default. Errors
' are skipped with On Error Resume Next unless startPath ends in "Debug". Several branches do
' nothing when lFind's Tag is "F".
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub Buttons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    lLogo.Click, lEFN.Click, lHome.Click, lHelp.Click, lThemes.Click, lFB.Click,
    lTwitter.Click, lVideo.Click, lAbout.Click, lMore.Click, lLicense.Click, lVirtual.Click, lLicType.Click,
    lOpt.Click, lLoad.Click, llSelDrives.Click, llSelFF.Click, llClsFF.Click, lLang.Click,
    llResetRes.Click, llResetSizes.Click, llResetTypes.Click, lHideShow.Click
        ' Outside a path ending in "Debug", a failing statement is skipped and execution continues
        ' with the next one; otherwise the error is raised normally.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case DirectCast(sender, Control).Name
            Case "llResetRes"
                ' Each box is assigned only when it differs from the default, so a box already in
                ' its default state raises no CheckedChanged event.
                If Not rbExcept.Checked Then rbExcept.Checked = True
                If Not cbSystem.Checked Then cbSystem.Checked = True
                If Not cbCD.Checked Then cbCD.Checked = True
                If Not cbNetwork.Checked Then cbNetwork.Checked = True
            Case "llResetSizes"
                ' Checking and then unchecking cbSA leaves it unchecked but raises its
                ' CheckedChanged event even if it started unchecked, before the individual size
                ' boxes are set.
                cbSA.Checked = True
                cbSA.Checked = False
                cbSG.Checked = True
                cbSH.Checked = True
                cbSL.Checked = True
                cbSM.Checked = True
            Case "llResetTypes"
                ' Same on-then-off step as cbSA, applied to cbTA before the individual type boxes
                ' are checked.
                cbTA.Checked = True
                cbTA.Checked = False
                cbTAu.Checked = True
                cbTV.Checked = True
                cbTD.Checked = True
                cbTI.Checked = True
                cbTAp.Checked = True
                cbTC.Checked = True
            Case "llSelDrives"
                DrivesSelector.ShowDialog(Me)
            Case "llSelFF"
                FFSelector.ShowDialog(Me)
            Case "llClsFF"
                ' The prompt appears only for a non-empty list. No, Cancel or closing the box all
                ' exit with the list intact. An empty list is cleared without asking.
                If lbFF.Items.Count > 0 Then
                    If MsgBox(GetWord("ask_remove_all"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
                End If
                lbFF.Items.Clear()
            Case "lOpt"
                ' rbDup is selected every time before the modal Options dialog opens.
                Options.rbDup.Checked = True
                Options.ShowDialog(Me)
            Case "lLoad"
                ' A new empty dictionary, ordered by DescComparer, and the loadFromMain flag are
                ' both set before the modal Result dialog is shown.
                finalResult = New SortedDictionary(Of String, List(Of String))(New DescComparer)
                loadFromMain = True
                Result.ShowDialog(Me)
            Case "lLicense"
                cmsLicense.Show(lLicense, 0, lLicense.Height)
            ' The colon puts the Tag check on the Case line itself; a Tag of "F" ends the handler.
            Case "lLicType" : If lFind.Tag.ToString = "F" Then Exit Sub
                ' Purchase(False) runs only when licenseType is empty.
                If licenseType.Length < 1 Then Purchase(False)
            Case "lVirtual"
                lFind_Click(lFind, New EventArgs)
            Case "lLogo", "lEFN", "lHome"
                If lFind.Tag.ToString = "F" Then Exit Sub
                ' Only "de", "fr", "sc" and "tc" have their own home URL; any other value,
                ' including an empty one, uses u_home.
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_home_de)
                    Case "fr"
                        OpenRes(My.Settings.u_home_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_home_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_home_tc)
                    Case Else
                        OpenRes(My.Settings.u_home)
                End Select
            Case "lHelp"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_usage_de)
                    Case "fr"
                        OpenRes(My.Settings.u_usage_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_usage_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_usage_tc)
                    Case Else
                        OpenRes(My.Settings.u_usage)
                End Select
            Case "lThemes"
                With cmsThemes
                    ' Offsets (0, Height) place the menu at the label's bottom-left corner. All
                    ' five items are then unchecked and only the one matching the theme is
                    ' re-checked. An unknown name leaves none checked. A blank theme becomes
                    ' "Blue" in memory only; it is not saved here.
                    .Show(lThemes, 0, lThemes.Height)
                    tsmiGray.Checked = False
                    tsmiBlue.Checked = False
                    tsmiEggplant.Checked = False
                    tsmi139Mail.Checked = False
                    tsmiCust.Checked = False
                    If My.Settings.theme.Trim.Length < 1 Then My.Settings.theme = "Blue"
                    Select Case My.Settings.theme
                        Case "Gray" 'do not localize
                            tsmiGray.Checked = True
                        Case "Blue" 'do not localize
                            tsmiBlue.Checked = True
                        Case "Eggplant" 'do not localize
                            tsmiEggplant.Checked = True
                        Case "139Mail" 'do not localize
                            tsmi139Mail.Checked = True
                        Case "cust" 'do not localize
                            tsmiCust.Checked = True
                    End Select
                End With
            Case "lAbout"
                About.ShowDialog()
            Case "lMore"
                cmsMore.Show(lMore, 0, lMore.Height)
            Case "lFB"
                OpenRes(My.Settings.u_facebook)
            Case "lTwitter"
                OpenRes(My.Settings.u_twitter)
            Case "lVideo"
                ' Only "sc" has its own video link; every other language uses u_ytb.
                If My.Settings.lang = "sc" Then
                    OpenRes(My.Settings.u_video_sc)
                Else
                    OpenRes(My.Settings.u_ytb)
                End If
            Case "lLang"
                cmsLangs.Show(lLang, 0, lLang.Height)
            Case "lHideShow"
                ' The flipped value is saved at once so it persists, then HideShowButtons applies
                ' it.
                My.Settings.hide_buttons = Not My.Settings.hide_buttons
                My.Settings.Save()
                HideShowButtons()
        End Select
    End Sub

    ''' <summary>
    ''' Also resets cbSS, cbST, cbSE, cbTExt, cbTNoExt, cbTS and cbTE, which the per-group reset
    ''' links leave alone. Values are assigned directly, with no on-then-off step for cbSA or cbTA.
    ''' </summary>
    Private Sub lReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lReset.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        rbExcept.Checked = True
        cbSystem.Checked = True
        cbCD.Checked = True
        cbNetwork.Checked = True
        cbSA.Checked = False
        cbSG.Checked = True
        cbSH.Checked = True
        cbSL.Checked = True
        cbSM.Checked = True
        cbSS.Checked = False
        cbST.Checked = False
        cbSE.Checked = False
        cbTA.Checked = False
        cbTAu.Checked = True
        cbTV.Checked = True
        cbTD.Checked = True
        cbTI.Checked = True
        cbTAp.Checked = True
        cbTC.Checked = True
        cbTExt.Checked = False
        cbTNoExt.Checked = False
        cbTS.Checked = False
        cbTE.Checked = False
    End Sub

End Class
