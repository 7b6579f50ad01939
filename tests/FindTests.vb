''' <summary>
''' Exercises the duplicate search from the main form, each test inside Run, usually on a tree built
''' by Tree or files made with Put, with the result list and status labels read back. The tests
''' follow the pipeline through its shared fields: ScanFiles fills scannedResult with lists of
''' paths, CompareFiles turns one size and its paths into comparedResult entries keyed by the
''' zero-padded size, and ListResult draws finalResult into Result.tlv with one copy per group left
''' unchecked. Most tests end with Ctrl+R, which puts the search panels back to their defaults for
''' the next test.
''' </summary>
Public Class FindTests

    <Fact>
    Sub FindListsExactlyTheDuplicatesWithStatisticsAndTheSmartSelection()
        Run(Sub()
                ' Tree gives a fresh folder whose duplicates produce the rows asserted below.
                Dim root As String = Tree()
                Dim rows As List(Of String) = Nothing, found As String = Nothing, scanned As String = Nothing
                ' The callback runs while the result form is up, so the list and both status
                ' labels are read before that form goes away.
                Search(root, Sub(f)
                                 rows = UI.Rows(root)
                                 scanned = Result.lSScanned.Text
                                 found = Result.lSFound.Text
                             End Sub)
                ' Files listed beside the folder that holds them are scanned twice but stay one file each.
                FFSelector.AddPaths({Path.Combine(root, "a/u.txt"), Path.Combine(root, "a/e1.txt")})
                Dim again As List(Of String) = Nothing
                ' The second search is started from lFind, and its rows are read when the result
                ' form appears. Comparing them with the first search's rows shows that paths also
                ' reached through their folder were not counted twice.
                Answering(Sub() Click(Main.lFind), New Action(Of Form)(Sub(f) again = UI.Rows(root)))
                ' Ctrl+R resets the search panels. It does not clear lbFF, so the paths added
                ' above stay listed.
                Press(Main, Keys.Control Or Keys.R)
                ' Groups run from the largest size down; in each, every copy is checked but the
                ' keeper: the latest created, then the shorter path; empty ones stay unchecked.
                Assert.Equal({"0000020000.0000", "0000000100.0000", "0000000000.0000"}, rows.Select(Function(r) r.Split(" "c)(0)).Distinct)
                ' Rows are sorted before comparing because only the group order is fixed. Each row
                ' is the padded size key, the path relative to root, and " x" when the item is
                ' checked.
                rows.Sort()
                ' In the 20000-byte group x.txt and x2.txt are checked and x-copy.txt is the
                ' keeper. The folder d shows up in the zero-size group beside the empty files.
                Assert.Equal({"0000000000.0000 a/e1.txt", "0000000000.0000 cc/e2.txt", "0000000000.0000 d",
                              "0000000100.0000 a/y.bin", "0000000100.0000 cc/y.bin x",
                              "0000020000.0000 a/x.txt x", "0000020000.0000 b/deeper/x2.txt x", "0000020000.0000 b/x-copy.txt"}, rows)
                ' The 59 KB comes from three 20000-byte copies plus two 100-byte copies: 60200
                ' bytes, or about 58.8 KB, rounded. The found label covers 3 + 2 + 3 = 8 files in
                ' 3 groups.
                Assert.Equal("59 KB, 10 files, 6 folders", scanned)
                Assert.Equal("59 KB, 8 duplicate files, 3 groups", found)
                ' Tag "S" is what lFind holds once the search has finished.
                Assert.Equal("S", Main.lFind.Tag)
                again.Sort()
                Assert.Equal(rows, again)
            End Sub)
    End Sub

    <Fact>
    Sub F5PausesAndContinuesAndClosingDuringASearchAsksFirst()
        Run(Sub()
                ' Setting Tag to "F" puts lFind in the running state without a real search. F5
                ' then toggles it to "P" with the text "Continue", and back again.
                Main.lFind.Tag = "F"
                Press(Main, Keys.F5)
                Assert.Equal({"P", "Continue"}, {Main.lFind.Tag, Main.lFind.Text})
                Press(Main, Keys.F5)
                Assert.Equal({"F", "Pause"}, {Main.lFind.Tag, Main.lFind.Text})
                Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
                ' OnFormClosing is protected, so it is invoked through reflection with a user
                ' close. The No answer must leave Cancel set, so the form stays open.
                Dim said As List(Of String) = Answering(Sub() GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, {closing}), DialogResult.No)
                Assert.Equal({"A search is running. Stop it and close?"}, said)
                Assert.True(closing.Cancel)
                ' RestoreMainUI takes the form out of the running state set above, so later tests
                ' do not meet the close prompt.
                GetType(Main).GetMethod("RestoreMainUI", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, Nothing)
            End Sub)
    End Sub

    <Fact>
    Sub TheSizeAndTypeBoxesAndTheEmptyClassDecideWhatIsScanned()
        Run(Sub()
                Dim root As String = Scratch
                ' Each kind of file tests one filter. big.jpg is too large for the one size box,
                ' tune.mp3 is outside the image class, odd.zzq and mine.qqx have unlisted
                ' extensions, bare has none, and none.txt is empty.
                Dim files() As String = {Put(root, "small.jpg", "1"), Put(root, "big.jpg", New String("b"c, 20000)), Put(root, "tune.mp3", "2"),
                                         Put(root, "odd.zzq", "3"), Put(root, "bare", "4"), Put(root, "mine.qqx", "5"), Put(root, "none.txt", "")}
                Directory.CreateDirectory(Path.Combine(root, "empty"))
                ' scan clears scannedResult and runs ScanFiles on root, then returns the sorted
                ' file names, so each assertion sees only one pass.
                Dim scan = Function() As String()
                               scannedResult.Clear()
                               ScanFiles(root, True)
                               Return scannedResult.Values.SelectMany(Function(l) l).Select(Function(s) Path.GetFileName(s)).OrderBy(Function(s) s).ToArray
                           End Function
                ' Checking and then unchecking each All box clears every box in its panel. Only
                ' cbST among the sizes and cbTI among the types are then set again.
                Main.cbSA.Checked = True
                Main.cbSA.Checked = False
                Main.cbTA.Checked = True
                Main.cbTA.Checked = False
                Main.cbST.Checked = True
                Main.cbTI.Checked = True
                Assert.Equal({"small.jpg"}, scan())
                ' cbTExt and cbTNoExt let in the unlisted extensions and bare. tune.mp3 is still
                ' left out because the audio box is off, and none.txt because the empty-size box
                ' is off.
                Main.cbTExt.Checked = True
                Main.cbTNoExt.Checked = True
                Assert.Equal({"bare", "mine.qqx", "odd.zzq", "small.jpg"}, scan())
                Main.cbTE.Checked = True
                ' The extension fields are set directly, dot-joined with a dot at each end.
                ' Excluding .zzq and .jpg drops odd.zzq and small.jpg, even though small.jpg
                ' matches the checked image class.
                excludedExts = ".zzq.jpg."
                Assert.Equal({"bare", "mine.qqx"}, scan())
                Main.cbTExt.Checked = False
                Main.cbTNoExt.Checked = False
                Main.cbTS.Checked = True
                specifiedExts = ".qqx."
                Assert.Equal({"mine.qqx"}, scan())
                ' cbSE brings in both the empty file and the empty folder, which shows up as
                ' "empty".
                Main.cbSE.Checked = True
                Assert.Equal({"empty", "mine.qqx", "none.txt"}, scan())
                Press(Main, Keys.Control Or Keys.R)
            End Sub)
    End Sub

    <Fact>
    Sub WrongChoicesAreRefusedWithTheirMessages()
        Run(Sub()
                ' find clicks lFind, answers OK, and Single checks that exactly one message was
                ' shown.
                Dim find = Function() Answering(Sub() Click(Main.lFind), DialogResult.OK).Single
                Main.cbSA.Checked = True
                Main.cbSA.Checked = False
                Assert.Equal("Please select at least one file size.", find())
                Main.cbSA.Checked = True
                Main.cbTA.Checked = True
                Main.cbTA.Checked = False
                Assert.Equal("Please select at least one file type.", find())
                Main.cbTS.Checked = True
                Main.tbTS.Text = "jpg"
                ' An extension list without its leading dot is refused before any other extension
                ' check is made.
                Assert.Equal("Please write the extensions joined by dots, such as .jpg.png.gif", find())
                Assert.Equal(Main.tt.GetToolTip(Main.tbTS), Main.tbTS.Text)
                Main.tbTS.Text = ".jp*g"
                Assert.Equal("An extension cannot contain \ / : * ? "" | < >", find())
                Main.tbTS.Text = ".jpg.png.jpg"
                ' The repeated extension is named in the message without its dot.
                Assert.Equal("This extension is listed twice:" & vbNewLine & "jpg", find())
                Main.tbTS.Text = ".jpg.png"
                Main.cbTE.Checked = True
                Main.tbTE.Text = ".png"
                Assert.Equal("An extension cannot be both included and excluded.", find())
                Main.cbTE.Checked = False
                Main.rbFF.Checked = True
                Main.lbFF.Items.Clear()
                Assert.Equal("Please add at least one folder or file.", find())
                Main.rbSpecify.Checked = True
                Main.tbDrives.Text = ""
                Assert.Equal("Please select at least one drive.", find())
                Press(Main, Keys.Control Or Keys.R)
            End Sub)
    End Sub

    <Fact>
    Sub WithFullOffLargeFilesAreComparedByTheBytesAt995AndUnreadableOnesAreLeftOut()
        Run(Sub()
                Dim root As String = Scratch
                ' The content is 1536 × 1024 = 1572864 bytes, which gives the key
                ' "0001572864.0000". Each altered copy differs from same in one byte: at offset
                ' 2000 in outside and at offset 1000 in inside.
                Dim content As New String("p"c, 1536 * 1024)
                Dim same As String = Put(root, "same", content)
                Dim outside As String = Put(root, "outside", content.Remove(2000, 1).Insert(2000, "q"))
                Dim inside As String = Put(root, "inside", content.Remove(1000, 1).Insert(1000, "q"))
                Dim compare = Function() As String()
                                  comparedResult.Clear()
                                  CompareFiles(New KeyValuePair(Of Long, List(Of String))(content.Length, New List(Of String) From {same, outside, inside}))
                                  Return comparedResult.Select(Function(g) g.Key & " " & String.Join(" ", g.Value.Select(Function(s) Path.GetFileName(s)))).ToArray
                              End Function
                ' Under these settings with basesize 1, only the change at offset 1000 is noticed,
                ' so same and outside form one group. With basesize 2 both changes are noticed and
                ' no group is left.
                My.Settings.full = False
                My.Settings.basesize = 1
                Assert.Equal({"0001572864.0000 same outside"}, compare())
                My.Settings.basesize = 2
                Assert.Empty(compare())
                My.Settings.full = True
                My.Settings.basesize = 16
                ' A file that cannot be opened is left out, not taken for a copy of the one before.
                Using New FileStream(inside, FileMode.Open, FileAccess.Read, FileShare.None)
                    Assert.Empty(compare())
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub SmartSelectionKeepsByCreatedThenPathThenName()
        Run(Sub()
                Dim root As String = Scratch
                ' keeper sets the three smart-selection settings, lists one two-file group, and
                ' returns the single unchecked path relative to root. Reversing the input order in
                ' the pairs shows that the order of the input does not decide the result.
                Dim keeper = Function(created As String, path As String, name As String, first As String, second As String) As String
                                 My.Settings.created = created
                                 My.Settings.path = path
                                 My.Settings.name = name
                                 finalResult = New SortedDictionary(Of String, List(Of String)) From {{"0000000001.0000", New List(Of String) From {first, second}}}
                                 Result.tlv.Items.Clear()
                                 Main.ListResult()
                                 Return Result.tlv.Items.Cast(Of ListViewItem).Single(Function(i) Not i.Checked).Tag("path").Substring(root.Length + 1)
                             End Function
                ' The last argument of Put sets the creation year, so "L" keeps the newer copy and
                ' "E" keeps the older one.
                Dim older As String = Put(root, "o/f", "1", 2019), newer As String = Put(root, "n/f", "1", 2021)
                Assert.Equal("n/f", keeper("L", "S", "S", older, newer))
                Assert.Equal("o/f", keeper("E", "S", "S", newer, older))
                ' The two copies have the same creation time here, so the path rule decides: "S"
                ' keeps the shorter path s/f and "L" the longer one. The same holds for the name
                ' rule below.
                Dim shallow As String = Put(root, "s/f", "1"), deep As String = Put(root, "ss/f", "1")
                Assert.Equal("s/f", keeper("L", "S", "S", deep, shallow))
                Assert.Equal("ss/f", keeper("L", "L", "S", shallow, deep))
                Dim shortName As String = Put(root, "m/a", "1"), longName As String = Put(root, "m/aa", "1")
                Assert.Equal("m/a", keeper("L", "S", "S", longName, shortName))
                Assert.Equal("m/aa", keeper("L", "S", "L", shortName, longName))
                ' This call sets the three settings back to L, S, S for later tests.
                keeper("L", "S", "S", older, newer)
            End Sub)
    End Sub

End Class
