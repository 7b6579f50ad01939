''' <summary>
''' Runs a search on the shared tree and works on its result form: the size filter, deleting checked
''' files, checking by folder, and saving a list and loading it back. Each test reads what it needs
''' inside the Search callback while the result form is up, then resets the main form with Ctrl+R.
''' </summary>
Public Class ResultTests

    <Fact>
    Sub TheSizeBoxesFilterTheList()
        Run(Sub()
                Dim root As String = Tree()
                Dim shown As New List(Of String)
                Search(root, Sub(f)
                                 Result.cbSS.Checked = False
                                 shown.Add(Result.tlv.Items.Count & ", " & Result.lSFiltered.Text)
                                 Result.cbSA.Checked = False
                                 shown.Add(Result.tlv.Items.Count & ", " & Result.lSFiltered.Text)
                                 Result.cbSA.Checked = True
                                 shown.Add(Result.tlv.Items.Count & ", " & Result.lSFiltered.Text)
                             End Sub)
                Press(Main, Keys.Control Or Keys.R)
                ' With cbSS off, the 20000-byte group is hidden: the 100-byte pair plus three
                ' zero-size items make 5 items and 200 bytes. With all sizes off the list is
                ' empty, and with cbSA on again all 8 items come back.
                Assert.Equal({"5, 200 bytes, 5 duplicate files, 2 groups", "0, 0 bytes, 0 duplicate files, 0 groups", "8, 59 KB, 8 duplicate files, 3 groups"}, shown)
            End Sub)
    End Sub

    <Fact>
    Sub DeleteRemovesExactlyTheCheckedFilesFromTheDiskAndTheList()
        Run(Sub()
                Dim root As String = Tree()
                Dim rows As List(Of String) = Nothing, found As String = Nothing
                Dim said As List(Of String) = Nothing
                Search(root, Sub(f)
                                 said = Answering(Sub() Click(Result.bDelete), DialogResult.Yes)
                                 rows = UI.Rows(root)
                                 found = Result.lSFound.Text
                             End Sub)
                Press(Main, Keys.Control Or Keys.R)
                ' Only the smart selection is deleted: x.txt and x2.txt (20000 bytes each) and
                ' cc/y.bin (100 bytes). That is 40100 bytes, shown as 39 KB, in 2 groups, since no
                ' zero-size item is checked.
                Assert.Equal("Delete the checked files?" & vbNewLine & "39 KB, 3 duplicate files, 2 groups", said.Single)
                Assert.False(File.Exists(Path.Combine(root, "a/x.txt")) OrElse File.Exists(Path.Combine(root, "b/deeper/x2.txt")) OrElse File.Exists(Path.Combine(root, "cc/y.bin")))
                ' Ten files were scanned, so three deletions leave seven on disk.
                Assert.Equal(7, Directory.GetFiles(root, "*", SearchOption.AllDirectories).Count)
                rows.Sort()
                Assert.Equal({"0000000000.0000 a/e1.txt", "0000000000.0000 cc/e2.txt", "0000000000.0000 d", "0000000100.0000 a/y.bin", "0000020000.0000 b/x-copy.txt"}, rows)
                ' The group left with one copy still counts: 20000 + 100 bytes is about 19.6 KB,
                ' shown as 20 KB, in 3 groups.
                Assert.Equal("20 KB, 5 duplicate files, 3 groups", found)
                ' finalResult is updated too, not only the list, so its 20000-byte entry holds
                ' only the survivor.
                Assert.Equal({Path.Combine(root, "b/x-copy.txt")}, finalResult("0000020000.0000"))
            End Sub)
    End Sub

    <Fact>
    Sub CheckByPathsChecksExactlyTheItemsInTheNamedFolders()
        Run(Sub()
                Dim root As String = Tree()
                Dim rows As List(Of String) = Nothing
                Search(root, Sub(f)
                                 ' Every item is unchecked first, so any checks that remain must
                                 ' come from the dialog.
                                 For Each item As ListViewItem In Result.tlv.Items
                                     item.Checked = False
                                 Next
                                 Answering(Sub() Click(Result.bCheckByPaths), New Action(Of Form)(Sub(dialog)
                                                                                                      CheckByPaths.tbPaths.Text = Path.Combine(root, "cc") & vbNewLine
                                                                                                      Click(CheckByPaths.bOK)
                                                                                                  End Sub))
                                 ' Rows ending in " x" are the checked items.
                                 rows = UI.Rows(root).Where(Function(r) r.EndsWith(" x")).ToList
                             End Sub)
                Press(Main, Keys.Control Or Keys.R)
                rows.Sort()
                Assert.Equal({"0000000000.0000 cc/e2.txt x", "0000000100.0000 cc/y.bin x"}, rows)
            End Sub)
    End Sub

    <Fact>
    Sub ASavedListComesBackThroughLoad()
        Run(Sub()
                Dim root As String = Tree()
                Dim list As String = Path.Combine(root, "list.txt")
                Dim saved As List(Of String) = Nothing, loaded As List(Of String) = Nothing, found As String = Nothing
                Search(root, Sub(f)
                                 Result.SaveList(list)
                                 saved = UI.Rows(root)
                             End Sub)
                Press(Main, Keys.Control Or Keys.R)
                ' Ctrl+L is answered with the saved list's path. The rows and labels read from the
                ' result form must match the saved search.
                Answering(Sub() Press(Main, Keys.Control Or Keys.L), list, New Action(Of Form)(Sub(f)
                                                                                                  loaded = UI.Rows(root)
                                                                                                  found = Result.lSFound.Text
                                                                                              End Sub))
                Assert.Equal(saved, loaded)
                Assert.Equal("59 KB, 8 duplicate files, 3 groups", found)
                Assert.False(loadFromMain)
            End Sub)
    End Sub

End Class
