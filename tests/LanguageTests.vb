Imports System.Xml

''' <summary>
''' Checks that the language menu retranslates the main form and the forms opened later, keeps the
''' folder list, and saves the choice in My.Settings.lang. It also checks that every language file
''' holds the same element names as en.xml.
''' </summary>
Public Class LanguageTests

    <Fact>
    Sub ALanguageFromTheMenuChangesMainAndTheOtherFormsAndIsKept()
        Run(Sub()
                ' Menu items are found by their visible text, so the English name of the translate
                ' item is looked up through GetWord.
                Dim item = Function(text As String) Main.cmsLangs.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = text)
                Dim folder As String = Scratch
                Main.lbFF.Items.Clear()
                Main.lbFF.Items.Add(folder)
                Click(item("Deutsch"))
                Assert.Equal("Jetzt suchen", Main.lFind.Text)
                ' Switching language rebuilds the texts but leaves the listed folder in place.
                Assert.Equal({folder}, Main.lbFF.Items.Cast(Of String))
                Assert.True(DirectCast(item("Deutsch"), ToolStripMenuItem).Checked)
                Dim title As String = Nothing
                Answering(Sub() Click(Main.lAbout), New Action(Of Form)(Sub(f) title = f.Text))
                Assert.Equal("Über", title)
                ' Reload reads the saved settings back, which shows the choice was stored and not
                ' just held in memory.
                My.Settings.Reload()
                Assert.Equal("de", My.Settings.lang)
                ' The translate item only opens the translation page; the language stays "de".
                Click(item(GetWord("free_key")))
                Assert.Equal({My.Settings.u_translate}, Opened())
                Assert.Equal("de", My.Settings.lang)
                Click(item("English"))
                Assert.Equal("Find now", Main.lFind.Text)
            End Sub)
    End Sub

    <Fact>
    Sub EveryLanguageFileHoldsExactlyTheKeysOfEnglish()
        ' keys returns the sorted names of the root element's child elements, so both order and
        ' comment nodes are ignored.
        Dim keys = Function(file As String)
                       Dim xd As New XmlDocument
                       xd.Load(file)
                       Return xd.DocumentElement.ChildNodes.OfType(Of XmlElement).Select(Function(e) e.Name).OrderBy(Function(k) k).ToArray
                   End Function
        Dim folder As String = Path.Combine(Path.GetDirectoryName(GetType(LanguageTests).Assembly.Location), "langs")
        Dim english() As String = keys(Path.Combine(folder, "en.xml"))
        Dim codes() As String = {"de", "es_co", "fr", "it", "hu", "pl", "pt_br", "sl", "fi", "tr", "ru", "uk", "ko", "sc", "tc"}
        ' The count of 16 files, the 15 codes plus en.xml, catches a language file left out of the
        ' list.
        Assert.Equal(codes.Length + 1, Directory.GetFiles(folder, "*.xml").Length)
        For Each code As String In codes
            Assert.Equal(english, keys(Path.Combine(folder, code & ".xml")))
        Next
    End Sub

End Class
