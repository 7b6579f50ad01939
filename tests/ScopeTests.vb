Imports System.Reflection

''' <summary>
''' Checks how the scan scope is chosen from the drive picker, the folder and file picker,
''' drag-and-drop and the clear link. It also checks that SaveScanScope stores it and that a new
''' Main restores it. The last test covers the reset links, the All boxes and Ctrl+R.
''' </summary>
Public Class ScopeTests

    <Fact>
    Sub DrivesFoldersFilesDropsAndClearingMakeTheScopeKeptAcrossRestarts()
        Run(Sub()
                Dim root As String = Scratch
                Dim a As String = Put(root, "a.txt", "a"), b As String = Path.Combine(root, "b"), c As String = Put(root, "c.txt", "c")
                Directory.CreateDirectory(b)
                Main.lbFF.Items.Clear()
                Answering(Sub() Click(Main.llSelDrives), New Action(Of Form)(Sub(f)
                                                                                 ' Checking the first drive and pressing OK also
                                                                                 ' selects rbSpecify. The assertions expect "/" as
                                                                                 ' that drive.
                                                                                 DrivesSelector.clbDrives.SetItemChecked(0, True)
                                                                                 Click(DrivesSelector.bOK)
                                                                             End Sub))
                Assert.True(Main.rbSpecify.Checked)
                Assert.Equal({"/"}, selectedDrives)
                Assert.EndsWith(" (/)", Main.tbDrives.Text)

                Answering(Sub() Click(Main.llSelFF), New Action(Of Form)(Sub(f) FFSelector.AddPaths({a, b, a})))
                ' b is dropped in upper case and a was added twice, yet each path is listed once,
                ' so repeats are matched without regard to case.
                Dim drop As New DataObject(DataFormats.FileDrop, {c, b.ToUpper})
                GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.lbFF, {New DragEventArgs(drop, 0, 0, 0, DragDropEffects.All, DragDropEffects.All)})
                Assert.True(Main.rbFF.Checked)
                Assert.Equal({a, b, c}, Main.lbFF.Items.Cast(Of String))

                ' Closing saves the scope, and the next start restores it.
                GetType(Main).GetMethod("SaveScanScope", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, Nothing)
                ' A second Main stands in for the next start. Its tDS timer is stopped before
                ' Show, and the form is hidden again after the checks.
                Dim restarted As New Main
                restarted.tDS.Stop()
                restarted.Show()
                Assert.True(restarted.rbFF.Checked)
                ' The selected scope radio button is drawn in green, RGB (0, 174, 29).
                Assert.Equal(Color.FromArgb(0, 174, 29), restarted.rbFF.ForeColor)
                Assert.Equal({a, b, c}, restarted.lbFF.Items.Cast(Of String))
                restarted.Hide()

                ' The clear link asks first. No keeps all three entries and Yes removes them.
                Assert.Equal({"Remove all folders and files from the list?"}, Answering(Sub() Click(Main.llClsFF), DialogResult.No))
                Assert.Equal(3, Main.lbFF.Items.Count)
                Answering(Sub() Click(Main.llClsFF), DialogResult.Yes)
                Assert.Empty(Main.lbFF.Items)
                Press(Main, Keys.Control Or Keys.R)
            End Sub)
    End Sub

    <Fact>
    Sub TheResetLinksAndTheAllBoxesSetTheirPanels()
        Run(Sub()
                Main.rbAll.Checked = True
                Assert.Equal(Color.FromArgb(0, 174, 29), Main.rbAll.ForeColor)
                ' Unchecking cbCD moves the choice to rbExcept, and rbAll turns grey, RGB (72, 72,
                ' 72).
                Main.cbCD.Checked = False
                Assert.True(Main.rbExcept.Checked)
                Assert.Equal(Color.FromArgb(72, 72, 72), Main.rbAll.ForeColor)
                Click(Main.llResetRes)
                Assert.True(Main.cbCD.Checked)

                Dim sizes() As CheckBox = {Main.cbSG, Main.cbSH, Main.cbSL, Main.cbSM, Main.cbSS, Main.cbST, Main.cbSE}
                Main.cbSA.Checked = True
                Assert.All(sizes, Sub(cb) Assert.True(cb.Checked))
                Main.cbSS.Checked = False
                ' Unchecking one size does not clear cbSA. The reset link clears it and checks
                ' only the first four sizes.
                Assert.True(Main.cbSA.Checked)
                Click(Main.llResetSizes)
                Assert.Equal({True, True, True, True, False, False, False}, sizes.Select(Function(cb) cb.Checked))
                Assert.False(Main.cbSA.Checked)

                Dim types() As CheckBox = {Main.cbTAu, Main.cbTV, Main.cbTD, Main.cbTI, Main.cbTAp, Main.cbTC, Main.cbTExt, Main.cbTNoExt, Main.cbTS, Main.cbTE}
                Main.cbTA.Checked = True
                Assert.All(types, Sub(cb) Assert.True(cb.Checked))
                Click(Main.llResetTypes)
                ' Resetting types checks only the six class boxes. The Ext, NoExt, specified and
                ' excluded boxes stay off.
                Assert.Equal({True, True, True, True, True, True, False, False, False, False}, types.Select(Function(cb) cb.Checked))

                Main.cbSA.Checked = True
                Main.cbTA.Checked = True
                Main.rbAll.Checked = True
                ' Ctrl+R brings back the same defaults as the three reset links, including
                ' rbExcept with cbSystem.
                Press(Main, Keys.Control Or Keys.R)
                Assert.True(Main.rbExcept.Checked AndAlso Main.cbSystem.Checked)
                Assert.Equal({True, True, True, True, False, False, False}, sizes.Select(Function(cb) cb.Checked))
                Assert.Equal({True, True, True, True, True, True, False, False, False, False}, types.Select(Function(cb) cb.Checked))
            End Sub)
    End Sub

End Class
