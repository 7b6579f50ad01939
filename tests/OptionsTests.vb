''' <summary>
''' Checks that the Options dialog and the theme menu write My.Settings, and that the next search or
''' the main form's colours follow those settings. Settings changed here are set back before the
''' asserts, since later tests read the same settings.
''' </summary>
Public Class OptionsTests

    <Fact>
    Sub OptionsChangeTheSettingsTheNextSearchReads()
        Run(Sub()
                Dim root As String = Tree()
                Dim excluded As String = My.Settings.exclude
                ' The F7 handler opens Options at its duplicate page. The "Options" in the list
                ' shows the dialog's title was recorded.
                Assert.Equal({"Options"}, Answering(Sub() Press(Main, Keys.F7), New Action(Of Form)(Sub(f)
                                                                                                      Assert.True(Options.pDup.Visible)
                                                                                                      Options.rbCreatedE.Checked = True
                                                                                                      Options.tbExclude.AppendText(vbNewLine & Path.Combine(root, "cc"))
                                                                                                      Click(Options.bOK)
                                                                                                  End Sub)))
                Assert.Equal("E", My.Settings.created)
                ' The exclude list is stored joined by "|" with a trailing "|", and the new folder
                ' is appended at its end.
                Assert.EndsWith("|" & Path.Combine(root, "cc") & "|", My.Settings.exclude)
                Dim rows As List(Of String) = Nothing
                Search(root, Sub(f) rows = UI.Rows(root))
                Press(Main, Keys.Control Or Keys.R)
                ' The settings are restored before the asserts, so a failing assert cannot leave
                ' them changed.
                My.Settings.created = "L"
                My.Settings.exclude = excluded
                ' Without cc, y.bin is no longer a duplicate, and the earliest copy is kept.
                rows.Sort()
                ' Once cc is excluded, y.bin has a single copy and drops out. With "E" the
                ' earliest-created copy, x2.txt, is now the unchecked keeper.
                Assert.Equal({"0000000000.0000 a/e1.txt", "0000000000.0000 d", "0000020000.0000 a/x.txt x",
                              "0000020000.0000 b/deeper/x2.txt", "0000020000.0000 b/x-copy.txt x"}, rows)
            End Sub)
    End Sub

    <Fact>
    Sub TheCustomThemeIsPickedOnTheThemePageAndApplied()
        Run(Sub()
                Answering(Sub() Click(Main.tsmiCust), New Action(Of Form)(Sub(f)
                                                                              Assert.True(Options.pTheme.Visible)
                                                                              Options.sMain.BackColor = Color.DarkRed
                                                                              Click(Options.bOK)
                                                                          End Sub))
                Assert.Equal("cust", My.Settings.theme)
                ' cust_theme holds five "|"-separated fields. The first is the ARGB of the main
                ' back colour picked in Options.
                Assert.Equal(Color.DarkRed.ToArgb, CInt(My.Settings.cust_theme.Split("|"c)(0)))
                Assert.Equal(5, My.Settings.cust_theme.Split("|"c).Length)
                Assert.Equal(Color.DarkRed.ToArgb, Main.BackColor.ToArgb)
                Click(Main.tsmiBlue)
                ' Picking Custom again after Blue brings back the saved colours, not the ones set
                ' by Blue.
                Click(Main.tsmiCust)
                Assert.Equal(Color.DarkRed.ToArgb, Main.BackColor.ToArgb)
                Assert.Equal({"Options"}, Answering(Sub() Click(Main.tsmiEdit), DialogResult.Cancel))
                Click(Main.tsmiBlue)
                ' The custom theme is cleared so that later tests start without it.
                My.Settings.cust_theme = ""
            End Sub)
    End Sub

    <Fact>
    Sub TheThemesMenuAndHideShowAreAppliedAndKept()
        Run(Sub()
                Click(Main.lThemes)
                Assert.True(Main.tsmiBlue.Checked)
                Click(Main.tsmiGray)
                ' The gray theme paints the main form in RGB (103, 103, 103), and Reload shows
                ' that the choice was saved.
                Assert.Equal(Color.FromArgb(103, 103, 103).ToArgb, Main.BackColor.ToArgb)
                My.Settings.Reload()
                Assert.Equal("Gray", My.Settings.theme)
                Click(Main.tsmiBlue)
                Dim top As Integer = Main.pSize.Top
                Click(Main.lHideShow)
                Assert.True(My.Settings.hide_buttons)
                ' Hiding the buttons moves pSize up so that its bottom lines up with lReset.
                ' Showing them again puts its top back where it was.
                Assert.Equal(Main.lReset.Bottom, Main.pSize.Bottom)
                Click(Main.lHideShow)
                Assert.False(My.Settings.hide_buttons)
                Assert.Equal(top, Main.pSize.Top)
            End Sub)
    End Sub

End Class
