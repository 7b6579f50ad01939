' Keeps the main form's language and scan-scope settings in step with its controls. LoadLangText
' fills control texts and tooltips from the loaded language words, then moves controls whose
' neighbours changed width, and rebuilds the language menu with the current language checked.
' Picking a language saves the code, loads that language's XML and refreshes the interface.
' LoadScanScope reads the compact sel_res, sel_size and sel_type setting strings into the radio
' buttons, check boxes and lists, and SaveScanScope writes them back in the same format.
' SaveScanScope runs when the form closes, just before the process ends.
Imports System.Security.Cryptography
Imports System.Threading
Imports System.IO

Imports TSSFL.Utility
Imports Declarer

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Interface"

    ''' <summary>
    ''' All four radio buttons share this handler. Each change first resets all four to gray, then
    ''' colours only the checked one green, so exactly one stays highlighted. Select Case True runs
    ''' the first case whose condition is true.
    ''' </summary>
    Private Sub Resources_CheckedChanged(sender As Object, e As EventArgs) Handles rbAll.CheckedChanged, rbExcept.CheckedChanged, rbSpecify.CheckedChanged, rbFF.CheckedChanged
        ' When startPath does not end in "Debug", any runtime error here is skipped and execution
        ' goes on with the next line.
        If Not startPath Like "*Debug" Then On Error Resume Next
        rbAll.ForeColor = Color.FromArgb(72, 72, 72)
        rbExcept.ForeColor = rbAll.ForeColor
        rbSpecify.ForeColor = rbAll.ForeColor
        rbFF.ForeColor = rbAll.ForeColor
        Select Case True
            Case rbAll.Checked : rbAll.ForeColor = Color.FromArgb(0, 174, 29)
            Case rbExcept.Checked : rbExcept.ForeColor = Color.FromArgb(0, 174, 29)
            Case rbSpecify.Checked : rbSpecify.ForeColor = Color.FromArgb(0, 174, 29)
            Case rbFF.Checked : rbFF.ForeColor = Color.FromArgb(0, 174, 29)
        End Select
    End Sub

    Private Sub Editor_GotFocus(sender As Object, e As EventArgs) Handles tbTS.GotFocus, tbTE.GotFocus
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Selecting the whole text on focus means typing replaces the old type list rather than
        ' adding to it.
        DirectCast(sender, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Translates the form by key: a control's AccessibleDescription holds the word key for its
    ''' Text, and its AccessibleName holds the key for its tooltip. Empty or missing keys leave the
    ''' control unchanged.
    ''' </summary>
    Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim ctrl As Control, ctrl2 As Control, tsmi As ToolStripMenuItem, cms As ContextMenuStrip

        For Each ctrl In Me.Controls
            If ctrl.AccessibleDescription IsNot Nothing Then If ctrl.AccessibleDescription.Length > 0 Then ctrl.Text = GetWord(ctrl.AccessibleDescription)
            If ctrl.AccessibleName IsNot Nothing Then If ctrl.AccessibleName.Length > 0 Then tt.SetToolTip(ctrl, GetWord(ctrl.AccessibleName))
            ' Only panels are searched for child controls, and only one level deep.
            If TypeOf ctrl Is Panel Then
                For Each ctrl2 In ctrl.Controls
                    If ctrl2.AccessibleDescription IsNot Nothing Then
                        If ctrl2.AccessibleDescription.Length > 0 Then
                            If General.InStrings(ctrl2.Name, {"tbTS", "tbTE"}) Then
                                ' In the two type boxes, text that begins with "." is taken as a
                                ' type list and kept, so only the placeholder text is translated.
                                If Not ctrl2.Text.Substring(0, 1) = "." Then ctrl2.Text = GetWord(ctrl2.AccessibleDescription)
                            Else
                                ctrl2.Text = GetWord(ctrl2.AccessibleDescription)
                            End If
                        End If
                    End If
                    If ctrl2.AccessibleName IsNot Nothing Then If ctrl2.AccessibleName.Length > 0 Then tt.SetToolTip(ctrl2, GetWord(ctrl2.AccessibleName))
                Next
            End If
        Next

        ' The tooltip describes the action the label will take next, so it is the opposite of the
        ' current hide_buttons setting.
        If My.Settings.hide_buttons Then tt.SetToolTip(lHideShow, GetWord("show_buttons")) Else tt.SetToolTip(lHideShow, GetWord("hide_buttons"))

        ' An empty list gets the drag hint. A lone entry that is neither an existing file nor an
        ' existing folder is taken for the hint and re-translated.
        If lbFF.Items.Count < 1 Then lbFF.Items.Add(GetWord("sup_drag"))
        If lbFF.Items.Count = 1 Then If Not FileIO.FileSystem.FileExists(lbFF.Items.Item(0).ToString) AndAlso Not FileIO.FileSystem.DirectoryExists(lbFF.Items.Item(0).ToString) Then lbFF.Items.Item(0) = GetWord("sup_drag")

        ' Context menu items are translated by the same AccessibleDescription key, but only
        ' top-level ToolStripMenuItem entries, not submenus.
        For Each cmpnt In components.Components
            If TypeOf cmpnt Is ContextMenuStrip Then
                cms = DirectCast(cmpnt, ContextMenuStrip)
                For Each itm As Object In cms.Items
                    If TypeOf itm Is ToolStripMenuItem Then
                        tsmi = DirectCast(itm, ToolStripMenuItem)
                        If tsmi.AccessibleDescription IsNot Nothing Then If tsmi.AccessibleDescription.Length > 0 Then tsmi.Text = GetWord(tsmi.AccessibleDescription)
                    End If
                Next
            End If
        Next

        tsmiEdit.Text = GetWord(tsmiEdit.AccessibleDescription)

        ' Translated texts change widths, so positions are recomputed after the texts are set. The
        ' gaps are BS (9 pixels) and 18 pixels.
        cbCD.Left = cbSystem.Left + cbSystem.Width + BS
        cbNetwork.Left = cbCD.Left + cbCD.Width + BS

        llSelDrives.Left = tbDrives.Left + tbDrives.Width - llSelDrives.Width
        llSelFF.Left = llSelDrives.Left
        llClsFF.Left = llSelFF.Left - BS - llClsFF.Width

        ' The two type boxes start just past the wider of the two check boxes beside them, and
        ' stretch to BS short of the panel's right edge. Example: cbTS 80 and cbTE 95 wide with
        ' cbTS.Left 9 gives tbTS.Left 104; in a 400-pixel pTypes the width is 400 - 9 - 104 = 287.
        Dim pos As Integer = cbTS.Width
        If cbTE.Width > pos Then pos = cbTE.Width
        tbTS.Left = cbTS.Left + pos
        tbTS.Width = pTypes.Width - BS - tbTS.Left
        tbTE.Left = tbTS.Left
        tbTE.Width = tbTS.Width

        ' The second column of size boxes starts 18 pixels past the widest box in the first
        ' column, measured from the container's left edge. Example: widths 60, 72, 55 and 64 put
        ' cbSG and the boxes under it at 72 + 18 = 90.
        pos = cbSA.Width
        If cbSH.Width > pos Then pos = cbSH.Width
        If cbSM.Width > pos Then pos = cbSM.Width
        If cbST.Width > pos Then pos = cbST.Width
        cbSG.Left = pos + 18
        cbSL.Left = cbSG.Left
        cbSS.Left = cbSG.Left
        cbSE.Left = cbSG.Left

        pos = cbTAu.Width
        If cbTD.Width > pos Then pos = cbTD.Width
        If cbTAp.Width > pos Then pos = cbTAp.Width
        cbTV.Left = pos + 18
        cbTI.Left = cbTV.Left
        cbTC.Left = cbTV.Left

        ' Each reset link is right-aligned BS inside the right edge of its section label.
        llResetRes.Left = lDrives.Left + lDrives.Width - BS - llResetRes.Width
        llResetSizes.Left = llResetRes.Left
        llResetTypes.Left = lTypes.Left + lTypes.Width - BS - llResetTypes.Width

        ' The menu is cleared and refilled on every call, so repeated calls add no duplicate
        ' entries. Only the last entry is translated.
        With cmsLangs
            'Not for translation.
            .Items.Clear()
            .Items.Add(DE) 'German
            .Items.Add(EN) 'English
            .Items.Add(ES_CO) 'Colombian Spanish
            .Items.Add(FR) 'French
            .Items.Add(IT) 'Italian
            .Items.Add(HU) 'Hungarian
            .Items.Add(PL) 'Polish
            .Items.Add(PT_BR) 'Brazilian Portuguese
            .Items.Add(SL) 'Slovenian
            .Items.Add(FI) 'Finnish
            .Items.Add(TR) 'Turkish
            .Items.Add(RU) 'Russian
            .Items.Add(UK) 'Ukrainian
            .Items.Add(KO) 'Korean
            .Items.Add(SC) 'Simplified Chinese
            .Items.Add(TC) 'Traditional Chinese
            .Items.Add("-")
            .Items.Add(GetWord("free_key"))

            ' Each menu item gets the theme's "main" background with white text.
            For Each itm As Object In cmsLangs.Items
                If TypeOf itm Is ToolStripMenuItem Then
                    tsmi = DirectCast(itm, ToolStripMenuItem)
                    tsmi.BackColor = theme("main")
                    tsmi.ForeColor = Color.White
                End If
            Next
        End With

        Dim fnd As Boolean

        ' The entry whose text matches the saved language code is checked, and the search stops at
        ' the first match.
        For Each itm As Object In cmsLangs.Items
            If TypeOf itm Is ToolStripMenuItem Then
                tsmi = DirectCast(itm, ToolStripMenuItem)
                If (My.Settings.lang = "en" AndAlso tsmi.Text = EN) OrElse _
                    (My.Settings.lang = "sc" AndAlso tsmi.Text = SC) OrElse _
                    (My.Settings.lang = "it" AndAlso tsmi.Text = IT) OrElse _
                    (My.Settings.lang = "de" AndAlso tsmi.Text = DE) OrElse _
                    (My.Settings.lang = "fr" AndAlso tsmi.Text = FR) OrElse _
                    (My.Settings.lang = "hu" AndAlso tsmi.Text = HU) OrElse _
                    (My.Settings.lang = "es_co" AndAlso tsmi.Text = ES_CO) OrElse _
                    (My.Settings.lang = "fi" AndAlso tsmi.Text = FI) OrElse _
                    (My.Settings.lang = "uk" AndAlso tsmi.Text = UK) OrElse _
                    (My.Settings.lang = "sl" AndAlso tsmi.Text = SL) OrElse _
                    (My.Settings.lang = "ru" AndAlso tsmi.Text = RU) OrElse _
                    (My.Settings.lang = "tr" AndAlso tsmi.Text = TR) OrElse _
                    (My.Settings.lang = "pl" AndAlso tsmi.Text = PL) OrElse _
                    (My.Settings.lang = "pt_br" AndAlso tsmi.Text = PT_BR) OrElse _
                    (My.Settings.lang = "ko" AndAlso tsmi.Text = KO) OrElse _
                    (My.Settings.lang = "tc" AndAlso tsmi.Text = TC) Then
                    tsmi.Checked = True
                    fnd = True
                    Exit For
                End If
            End If
        Next

        ' If the saved code matches no entry, English is checked instead.
        If Not fnd Then
            For Each itm As Object In cmsLangs.Items
                If TypeOf itm Is ToolStripMenuItem Then
                    tsmi = DirectCast(itm, ToolStripMenuItem)
                    If tsmi.Text = EN Then
                        tsmi.Checked = True
                        Exit For
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The old code is kept so that the language file is reloaded only when the choice really
    ''' changed.
    ''' </summary>
    Private Sub cmsLangs_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles cmsLangs.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim oldLang As String = My.Settings.lang
        cmsLangs.Visible = False

        Select Case e.ClickedItem.Text
            Case EN : My.Settings.lang = "en"
            Case SL : My.Settings.lang = "sl"
            Case FR : My.Settings.lang = "fr"
            Case DE : My.Settings.lang = "de"
            Case KO : My.Settings.lang = "ko"
            Case FI : My.Settings.lang = "fi"
            Case IT : My.Settings.lang = "it"
            Case RU : My.Settings.lang = "ru"
            Case HU : My.Settings.lang = "hu"
            Case ES_CO : My.Settings.lang = "es_co"
            Case UK : My.Settings.lang = "uk"
            Case PL : My.Settings.lang = "pl"
            Case PT_BR : My.Settings.lang = "pt_br"
            Case SC : My.Settings.lang = "sc"
            Case TC : My.Settings.lang = "tc"
            Case TR : My.Settings.lang = "tr"
            ' This entry opens the u_translate resource and leaves the language code unchanged, so
            ' no reload follows.
            Case GetWord("free_key") : OpenRes(My.Settings.u_translate)
        End Select

        My.Settings.Save()

        If Not oldLang = My.Settings.lang Then
            ' Language files are read from a langs folder under startPath, named by the code, for
            ' example langs\fr.xml. Their LANG_TEXT element becomes xeL, and
            ' ReloadInterfacesWithLang then refreshes the interface.
            xd.Load(startPath & "\langs\" & My.Settings.lang & ".xml")
            xeL = xd("LANG_TEXT")
            ReloadInterfacesWithLang()
        End If
    End Sub

    ''' <summary>
    ''' The scope must be saved before the process is killed, because nothing runs after Kill.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not startPath Like "*Debug" Then On Error Resume Next
        SaveScanScope()
        Process.GetCurrentProcess.Kill()
    End Sub

#End Region

    ''' <summary>
    ''' Turns the saved scope strings back into control states. An empty string in any of the three
    ''' settings selects that section's defaults.
    ''' </summary>
    Private Sub LoadScanScope()
        If Not startPath Like "*Debug" Then On Error Resume Next
        With My.Settings
            'load scan resources
            If .sel_res.Length < 1 Then
                rbExcept.Checked = True
                cbSystem.Checked = True
                cbCD.Checked = True
                cbNetwork.Checked = True
            ' sel_res is "A" for all resources, "AE|" plus letters S, C and N for the resources to
            ' exclude, "OD|" plus drives joined by "|", or "OF|" plus files and folders joined by
            ' "|".
            ElseIf .sel_res = "A" Then
                rbAll.Checked = True
            ElseIf .sel_res.StartsWith("AE|") Then
                rbExcept.Checked = True
                cbSystem.Checked = .sel_res.Contains("S")
                cbCD.Checked = .sel_res.Contains("C")
                cbNetwork.Checked = .sel_res.Contains("N")
            ElseIf .sel_res.StartsWith("OD|") Then
                rbSpecify.Checked = True

                tbDrives.Text = String.Empty
                selectedDrives.Clear()
                Dim di As DriveInfo, vlb As String = String.Empty
                ' Splitting also yields the "OD" prefix, which the ":" test drops. A drive that is
                ' not ready is left out of both selectedDrives and the text.
                For Each drv As String In .sel_res.Split("|"c)
                    If drv.Contains(":") Then
                        di = New DriveInfo(drv)
                        If di.IsReady Then
                            ' The display text is the volume label and drive letter, for example
                            ' "Data (D:)". For a network drive the share name takes the place of
                            ' the label.
                            vlb = di.VolumeLabel & " (" & di.Name.ToUpper.Replace(":\", ":") & ")"
                            If di.DriveType = DriveType.Network Then vlb = New IWshRuntimeLibrary.FileSystemObjectClass().GetDrive(di.Name).ShareName & " (" & di.Name.ToUpper.Replace(":\", ":") & ")"
                            selectedDrives.Add(drv)
                            tbDrives.Text &= vlb & ", "
                        End If
                    End If
                Next
                ' Removes the trailing ", " left by the loop, so "Data (D:), Backup (E:), "
                ' becomes "Data (D:), Backup (E:)".
                If tbDrives.Text.Length > 0 Then tbDrives.Text = tbDrives.Text.Substring(0, tbDrives.Text.Length - 2)
            ElseIf .sel_res.StartsWith("OF|") Then
                rbFF.Checked = True

                lbFF.Items.Clear()

                ' The "OF" prefix and any paths that no longer exist are skipped, since only
                ' existing files or folders are added.
                For Each fod As String In .sel_res.Split("|"c)
                    If FileIO.FileSystem.FileExists(fod) OrElse FileIO.FileSystem.DirectoryExists(fod) Then lbFF.Items.Add(fod)
                Next
            End If

            'load scan sizes
            If .sel_size.Length < 1 Then
                ' Setting cbSA and then clearing it leaves it unchecked.
                cbSA.Checked = True : cbSA.Checked = False
                cbSG.Checked = True
                cbSH.Checked = True
                cbSL.Checked = True
                cbSM.Checked = True
            Else
                ' Each size letter checks one box. cbSA ends up checked only when all seven
                ' letters are present, so "GHL" checks three boxes and leaves cbSA clear.
                cbSG.Checked = .sel_size.Contains("G")
                cbSH.Checked = .sel_size.Contains("H")
                cbSL.Checked = .sel_size.Contains("L")
                cbSM.Checked = .sel_size.Contains("M")
                cbSS.Checked = .sel_size.Contains("S")
                cbST.Checked = .sel_size.Contains("T")
                cbSE.Checked = .sel_size.Contains("E")
                cbSA.Checked = cbSG.Checked AndAlso cbSH.Checked AndAlso cbSL.Checked AndAlso cbSM.Checked AndAlso cbSS.Checked AndAlso cbST.Checked AndAlso cbSE.Checked
            End If

            'load scan types
            If .sel_type.Length < 1 Then
                cbTA.Checked = True : cbTA.Checked = False
                cbTAu.Checked = True
                cbTV.Checked = True
                cbTD.Checked = True
                cbTI.Checked = True
                cbTAp.Checked = True
                cbTC.Checked = True
            Else
                ' Type letters live in their own string, so "E" here means cbTExt, not cbSE as in
                ' sel_size. cbTA ends up checked only when all ten letters are present.
                cbTAu.Checked = .sel_type.Contains("A")
                cbTV.Checked = .sel_type.Contains("V")
                cbTD.Checked = .sel_type.Contains("D")
                cbTI.Checked = .sel_type.Contains("I")
                cbTAp.Checked = .sel_type.Contains("P")
                cbTC.Checked = .sel_type.Contains("C")
                cbTExt.Checked = .sel_type.Contains("E")
                cbTNoExt.Checked = .sel_type.Contains("W")
                cbTS.Checked = .sel_type.Contains("S")
                cbTE.Checked = .sel_type.Contains("X")
                cbTA.Checked = cbTAu.Checked AndAlso cbTV.Checked AndAlso cbTD.Checked AndAlso cbTI.Checked AndAlso _
                                 cbTAp.Checked AndAlso cbTC.Checked AndAlso cbTExt.Checked AndAlso cbTNoExt.Checked AndAlso _
                                 cbTS.Checked AndAlso cbTE.Checked

                ' A saved type list is shown only when its box is checked.
                If cbTS.Checked Then tbTS.Text = .specified_types
                If cbTE.Checked Then tbTE.Text = .excluded_types
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the same formats LoadScanScope reads. Letters are appended in a fixed order, so
    ''' checking cbSH and cbSM gives "HM".
    ''' </summary>
    Private Sub SaveScanScope()
        If Not startPath Like "*Debug" Then On Error Resume Next

        With My.Settings
            'save scan resources
            If rbAll.Checked Then
                .sel_res = "A"
            ElseIf rbExcept.Checked Then
                .sel_res = "AE|"
                If cbSystem.Checked Then .sel_res &= "S"
                If cbCD.Checked Then .sel_res &= "C"
                If cbNetwork.Checked Then .sel_res &= "N"
            ElseIf rbSpecify.Checked Then
                .sel_res = "OD|"
                For Each drv In selectedDrives
                    .sel_res &= drv & "|"
                Next
                ' The trailing "|" is trimmed only when at least one entry was added. Example:
                ' "OD|C:|D:|" becomes "OD|C:|D:", but an empty "OD|" stays as is.
                If .sel_res.Length > 3 Then .sel_res = .sel_res.Substring(0, .sel_res.Length - 1)
            ElseIf rbFF.Checked Then
                .sel_res = "OF|"
                ' Every list entry is saved, including a lone drag hint; LoadScanScope drops it
                ' because it is not an existing path.
                For Each fod In lbFF.Items
                    .sel_res &= fod.ToString & "|"
                Next
                If .sel_res.Length > 3 Then .sel_res = .sel_res.Substring(0, .sel_res.Length - 1)
            End If

            'save scan sizes
            .sel_size = String.Empty
            If cbSG.Checked Then .sel_size &= "G"
            If cbSH.Checked Then .sel_size &= "H"
            If cbSL.Checked Then .sel_size &= "L"
            If cbSM.Checked Then .sel_size &= "M"
            If cbSS.Checked Then .sel_size &= "S"
            If cbST.Checked Then .sel_size &= "T"
            If cbSE.Checked Then .sel_size &= "E"

            'save scan types
            .sel_type = String.Empty
            If cbTAu.Checked Then .sel_type &= "A"
            If cbTV.Checked Then .sel_type &= "V"
            If cbTD.Checked Then .sel_type &= "D"
            If cbTI.Checked Then .sel_type &= "I"
            If cbTAp.Checked Then .sel_type &= "P"
            If cbTC.Checked Then .sel_type &= "C"
            If cbTExt.Checked Then .sel_type &= "E"
            If cbTNoExt.Checked Then .sel_type &= "W"
            If cbTS.Checked Then .sel_type &= "S"
            ' A type list is overwritten only when its box is checked and the text is not blank,
            ' so an earlier saved list survives otherwise.
            If cbTS.Checked AndAlso tbTS.Text.Trim.Length > 0 Then .specified_types = tbTS.Text.Trim
            If cbTE.Checked Then .sel_type &= "X"
            If cbTE.Checked AndAlso tbTE.Text.Trim.Length > 0 Then .excluded_types = tbTE.Text.Trim

            .Save()
        End With
    End Sub

#Region "Start-up"

    ''' <summary>
    ''' Each tick does nothing until verifiedKey is set; the license is then shown once and the
    ''' timer stops.
    ''' </summary>
    Private Sub tBg_Tick(sender As Object, e As EventArgs) Handles tBg.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        If verifiedKey Then
            DisplayLicense(Me)
            tBg.Stop()
        End If
    End Sub

#End Region

End Class
