' Handles the main form's events: closing, the help key, keyboard shortcuts, load-time setup, the
' theme, license and "more" menus, hover colours of the label buttons, and the size and type
' filter check boxes. The filter boxes are kept in step with their "all" boxes (cbSA and cbTA)
' from both directions. Each handler turns on On Error Resume Next unless startPath ends in
' "Debug", so a failing statement is skipped instead of raised. The closing handler uses lFind's
' Tag, which other handlers also read and write. The help and key handlers reuse the click
' handlers by calling them with the matching label as sender.
Imports TSSFL.Utility.General

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "FormEvents"

#Region "FormClosing"

    Private Sub Me_FormClosing(sender As Object, e As FormClosingEventArgs) _
    Handles Me.FormClosing

        ' The Like pattern "*Debug" matches any startPath ending in "Debug". Only then are errors
        ' raised; otherwise every later error in this handler is skipped.
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Only when lFind's Tag is "F" or "P" is the user asked before closing.
        If InStrings(lFind.Tag.ToString, {"F", "P"}) Then
            ' Any answer other than Yes, whether No or Cancel, keeps the form open.
            If MsgBox(GetWord("finding"),
                      MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then

                e.Cancel = True
            Else
                ' On Yes the Tag becomes "S", and e.Cancel stays False, so the form closes.
                lFind.Tag = "S"
            End If
        End If
    End Sub

#End Region

#Region "HelpRequested"

    Private Sub Me_HelpRequested(sender As Object, hlpevent As System.Windows.Forms.HelpEventArgs) _
    Handles Me.HelpRequested

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The help key goes to the same handler as a click on lHelp. lHelp is passed as sender so
        ' Buttons_Click can tell which label fired.
        Buttons_Click(lHelp, New EventArgs)
    End Sub

#End Region

#End Region

#Region "MainEvents"

#Region "cbSizes_CheckedChanged"

    Private Sub cbSizes_CheckedChanged(sender As Object, e As System.EventArgs) _
    Handles cbSG.CheckedChanged, cbSS.CheckedChanged, cbSM.CheckedChanged,
            cbSL.CheckedChanged, cbST.CheckedChanged, cbSH.CheckedChanged,
            cbSE.CheckedChanged

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' cbSA follows the seven size boxes. It is cleared when none is checked and set when all
        ' are checked. A mix leaves it as it is.
        If Not cbSG.Checked AndAlso Not cbSH.Checked AndAlso Not cbSL.Checked AndAlso
        Not cbSM.Checked AndAlso Not cbSS.Checked AndAlso Not cbST.Checked AndAlso
        Not cbSE.Checked Then

            ' Assigning cbSA fires cbAll_CheckedChanged, which copies cbSA to all seven boxes.
            ' Because every box already holds that value here, the copy changes nothing, so there
            ' is no loop.
            cbSA.Checked = False
        ElseIf cbSG.Checked AndAlso cbSH.Checked AndAlso cbSL.Checked AndAlso
            cbSM.Checked AndAlso cbSS.Checked AndAlso cbST.Checked AndAlso
            cbSE.Checked Then

            cbSA.Checked = True
        End If
    End Sub

#End Region

#Region "cbTypes_CheckedChanged"

    Private Sub cbTypes_CheckedChanged(sender As Object, e As System.EventArgs) _
    Handles cbTC.CheckedChanged, cbTAp.CheckedChanged, cbTI.CheckedChanged,
            cbTD.CheckedChanged, cbTAu.CheckedChanged, cbTV.CheckedChanged,
            cbTExt.CheckedChanged, cbTNoExt.CheckedChanged, cbTS.CheckedChanged,
            cbTE.CheckedChanged

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' This works like the size handler, but over the ten type boxes and cbTA.
        If Not cbTAu.Checked AndAlso Not cbTV.Checked AndAlso Not cbTD.Checked AndAlso Not cbTI.Checked AndAlso
        Not cbTAp.Checked AndAlso Not cbTC.Checked AndAlso Not cbTExt.Checked AndAlso
        Not cbTNoExt.Checked AndAlso Not cbTS.Checked AndAlso Not cbTE.Checked Then

            cbTA.Checked = False
        ElseIf cbTAu.Checked AndAlso cbTV.Checked AndAlso cbTD.Checked AndAlso cbTI.Checked AndAlso
                cbTAp.Checked AndAlso cbTC.Checked AndAlso cbTExt.Checked AndAlso
                cbTNoExt.Checked AndAlso cbTS.Checked AndAlso cbTE.Checked Then

            cbTA.Checked = True
        End If

        ' sender is read as a Control only to get its Name. Any of the ten type boxes can arrive
        ' here.
        Dim cb As Control = sender

        ' Turning cbTS or cbTE on moves focus to its text box, tbTS or tbTE. Turning either off
        ' moves no focus.
        If cb.Name = "cbTS" AndAlso cbTS.Checked Then
            tbTS.Select()
        ElseIf cb.Name = "cbTE" AndAlso cbTE.Checked Then
            tbTE.Select()
        End If
    End Sub

#End Region

#Region "cbAll_CheckedChanged"

    Private Sub cbAll_CheckedChanged(sender As Object, e As EventArgs) _
    Handles cbSA.CheckedChanged, cbTA.CheckedChanged

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Any sender other than cbTA is taken to be cbSA.
        If CType(sender, Control).Name = "cbTA" Then
            ' Each assignment raises that box's CheckedChanged event and runs
            ' cbTypes_CheckedChanged again. Part way through, the group is mixed, so cbTA is left
            ' alone. After the last box, the group matches cbTA, so cbTA gets the value it already
            ' has. When checking all, cbTS and then cbTE take focus in turn, so focus ends on
            ' tbTE.
            cbTAu.Checked = cbTA.Checked
            cbTV.Checked = cbTA.Checked
            cbTD.Checked = cbTA.Checked
            cbTI.Checked = cbTA.Checked
            cbTAp.Checked = cbTA.Checked
            cbTC.Checked = cbTA.Checked
            cbTExt.Checked = cbTA.Checked
            cbTNoExt.Checked = cbTA.Checked
            cbTS.Checked = cbTA.Checked
            cbTE.Checked = cbTA.Checked
        Else
            ' The same round trip happens here through cbSizes_CheckedChanged for the seven size
            ' boxes.
            cbSG.Checked = cbSA.Checked
            cbSH.Checked = cbSA.Checked
            cbSL.Checked = cbSA.Checked
            cbSM.Checked = cbSA.Checked
            cbSS.Checked = cbSA.Checked
            cbST.Checked = cbSA.Checked
            cbSE.Checked = cbSA.Checked
        End If
    End Sub

#End Region

#Region "cbExcept_CheckedChanged"

    Private Sub cbExcept_CheckedChanged(sender As Object, e As EventArgs) _
    Handles cbCD.CheckedChanged, cbSystem.CheckedChanged, cbNetwork.CheckedChanged


        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Any change to cbCD, cbSystem or cbNetwork, checking or unchecking, selects rbExcept.
        rbExcept.Checked = True
    End Sub

#End Region

#Region "Buttons_MouseEnter"

    Private Sub Buttons_MouseEnter(sender As Object, e As EventArgs) _
    Handles lThemes.MouseEnter, lMore.MouseEnter, lLicense.MouseEnter,
            lFB.MouseEnter, lTwitter.MouseEnter, lVideo.MouseEnter, lHome.MouseEnter,
            lFind.MouseEnter, lAbout.MouseEnter, lReset.MouseEnter, lOpt.MouseEnter,
            lLoad.MouseEnter, lHideShow.MouseEnter, lVirtual.MouseEnter, lLang.MouseEnter, lHelp.MouseEnter

        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim l As Control = sender
        ' theme is looked up by key, and "highlight" gives the hover colour.
        l.BackColor = theme("highlight")

        ' lFind and lVirtual always light up together, so hovering either one highlights both.
        If l.Name = "lFind" OrElse l.Name = "lVirtual" Then
            lVirtual.BackColor = theme("highlight")
            lFind.BackColor = theme("highlight")
        End If
    End Sub

#End Region

#Region "Buttons_MouseLeave"

    Private Sub Buttons_MouseLeave(sender As Object, e As EventArgs) _
    Handles lThemes.MouseLeave, lMore.MouseLeave, lLicense.MouseLeave,
            lFB.MouseLeave, lTwitter.MouseLeave, lVideo.MouseLeave, lHome.MouseLeave,
            lFind.MouseLeave, lAbout.MouseLeave, lReset.MouseLeave, lOpt.MouseLeave,
            lLoad.MouseLeave, lHideShow.MouseLeave, lVirtual.MouseLeave, lLang.MouseLeave, lHelp.MouseLeave

        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim l As Control = sender
        ' Nothing here is Color.Empty, so the label goes back to showing its parent's background.
        l.BackColor = Nothing

        If l.Name = "lFind" OrElse l.Name = "lVirtual" Then
            lVirtual.BackColor = Nothing
            lFind.BackColor = Nothing
        End If
    End Sub

#End Region

#Region "cmsLicense_ItemClicked"

    Private Sub cmsLicense_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
   Handles cmsLicense.ItemClicked

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The menu is hidden first, so it is gone before any dialog or page the item opens.
        cmsLicense.Visible = False

        Select Case e.ClickedItem.Name
            Case "tsmiLBuy"
                Purchase(False)
            Case "tsmiLInput"
                InputKey(Me, lProgress)
            Case "tsmiLRetrieve"
                ' The language code picks a localized setting. Codes other than de, fr, sc and tc
                ' use the default setting.
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_key_de)
                    Case "fr"
                        OpenRes(My.Settings.u_key_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_key_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_key_tc)
                    Case Else
                        OpenRes(My.Settings.u_key)
                End Select
        End Select
    End Sub

#End Region

#Region "cmsThemes_ItemClicked"

    Private Sub cmsThemes_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
    Handles cmsThemes.ItemClicked, tsmiCust.DropDownItemClicked


        If Not startPath Like "*Debug" Then On Error Resume Next

        cmsThemes.Visible = False

        Select Case e.ClickedItem.Name
            Case "tsmiGray"
                My.Settings.theme = "Gray"
            Case "tsmiBlue"
                My.Settings.theme = "Blue"
            Case "tsmiEggplant"
                My.Settings.theme = "Eggplant"
            Case "tsmi139Mail"
                My.Settings.theme = "139Mail"
            Case "tsmiCust"
                ' A stored custom theme shorter than five characters opens Options on the theme
                ' page instead of being applied.
                If My.Settings.cust_theme.Length < 5 Then
                    Options.rbTheme.Checked = True
                    Options.ShowDialog(Me)
                Else
                    My.Settings.theme = "cust"
                End If
            Case "tsmiEdit"
                Options.rbTheme.Checked = True
                Options.ShowDialog(Me)
        End Select

        ' The settings are saved and the theme is reapplied after every click, even when no case
        ' matched.
        My.Settings.Save()

        SetTheme()
    End Sub

#End Region

#Region "cmsMore_ItemClicked"

    Private Sub cmsMore_ItemClicked(sender As Object,
                                    e As ToolStripItemClickedEventArgs) _
    Handles cmsMore.ItemClicked

        If Not startPath Like "*Debug" Then On Error Resume Next

        cmsMore.Visible = False

        Select Case e.ClickedItem.Name
            Case "tsmiNew"
                ' The updates link has only sc and tc variants. de and fr fall through to the
                ' default.
                Select Case My.Settings.lang
                    Case "sc"
                        OpenRes(My.Settings.u_updates_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_updates_tc)
                    Case Else
                        OpenRes(My.Settings.u_updates)
                End Select
            Case "tsmiSupport"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_support_de)
                    Case "fr"
                        OpenRes(My.Settings.u_support_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_support_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_support_tc)
                    Case Else
                        OpenRes(My.Settings.u_support)
                End Select
            Case "tsmiAllDup"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_solution_de)
                    Case "fr"
                        OpenRes(My.Settings.u_solution_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_solution_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_solution_tc)
                    Case Else
                        OpenRes(My.Settings.u_solution)
                End Select
            Case "tsmiZALVINIA"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_company_de)
                    Case "fr"
                        OpenRes(My.Settings.u_company_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_company_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_company_tc)
                    Case Else
                        OpenRes(My.Settings.u_company)
                End Select
            Case "tsmiHTrans"
                ' The translate link is the same for every language.
                OpenRes(My.Settings.u_translate)
            Case "tsmiRecommend"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_recommend_de)
                    Case "fr"
                        OpenRes(My.Settings.u_recommend_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_recommend_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_recommend_tc)
                    Case Else
                        OpenRes(My.Settings.u_recommend)
                End Select
            Case "tsmiLatest"
                ' WaitPrompt and AfterPrompt wrap the version check. Outside Debug, an error in
                ' CheckLatestVer is skipped, so AfterPrompt still runs.
                WaitPrompt(GetWord("checking_new"), Me, lProgress)
                CheckLatestVer(False)
                AfterPrompt(Me, lProgress)
        End Select
    End Sub

#End Region

#Region "KeyDown"

    Private Sub Me_KeyDown(sender As Object, e As KeyEventArgs) _
    Handles Me.KeyDown

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Ctrl+R runs reset and Ctrl+L runs load, each through its own click handler.
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.R
                    lReset_Click(lReset, New EventArgs)
                Case Keys.L
                    Buttons_Click(lLoad, New EventArgs)
            End Select
        End If

        ' F5 and F7 are checked whatever modifiers are held, so Ctrl+F5 also starts lFind_Click.
        Select Case e.KeyCode
            Case Keys.F5
                lFind_Click(lFind, New EventArgs)
            Case Keys.F7
                Buttons_Click(lOpt, New EventArgs)
        End Select
    End Sub

#End Region

#End Region

#Region "Startup"

#Region "Form Load"

    Private Sub Me_Load(sender As Object, e As EventArgs) _
    Handles MyBase.Load

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The language text, scan scope, theme and button visibility are set up in this order,
        ' before the title text is set.
        LoadLangText()

        LoadScanScope()

        SetTheme()

        HideShowButtons()

        Me.Text = EFN
        ' lEFN shows EFN, then " v", then MAIN_VER.
        lEFN.Text = EFN & " v" & MAIN_VER

        ' The spare working-area space is multiplied by 0.382 and converted to an Integer. For
        ' example, a 1920-wide area and an 800-wide form give (1920 - 800) * 0.382 = 427.84, so
        ' Left becomes 428. Top is worked out the same way from the heights.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) * 0.382
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) * 0.382
    End Sub

#End Region

#End Region
End Class
