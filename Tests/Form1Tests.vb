Option Compare Text

' Forms are made one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each job through Form1 as the program builds it.
Public Class Form1Tests

    ' Shown, so that its Update button can be clicked.
    Private Shared Function ShowForm() As Form1
        Dim form As New Form1
        form.Show()
        Return form
    End Function

    ' Types the text into the named box and returns what the box then suggests.
    Private Shared Function Suggestions(ByVal form As Form1, ByVal boxName As String, ByVal text As String) As String()
        ' The box must be a direct child of the form under that Name.
        Dim box As TextBox = CType(form.Controls(boxName), TextBox)
        ' Setting Text raises TextChanged, which refills AutoCompleteCustomSource before the next
        ' line reads it. Text equal to the current value raises nothing.
        box.Text = text
        Return box.AutoCompleteCustomSource.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub StartsWithFourBoxesThatSuggestAsTheUserTypes()
        Using form As Form1 = ShowForm()
            For Each boxName As String In New String() {"TextBox1", "TextBox2", "TextBox3", "TextBox4"}
                Dim box As TextBox = CType(form.Controls(boxName), TextBox)
                Assert.Equal(AutoCompleteMode.SuggestAppend, box.AutoCompleteMode)
                Assert.Equal(AutoCompleteSource.CustomSource, box.AutoCompleteSource)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The Guid keeps the text apart from strings saved by earlier runs. The second click offers
    ''' the same text again, and the third offers empty text. Neither should be added.
    ''' </summary>
    <Fact>
    Public Sub UpdateSavesTheRegistryBoxTextOnceAndNoEmptyText()
        Dim text As String = "saved " & Guid.NewGuid().ToString()
        Dim before(), saved() As String
        Using form As Form1 = ShowForm()
            Suggestions(form, "TextBox1", text)
            form.AcceptButton.PerformClick()
            form.AcceptButton.PerformClick()
            ' The registry source ignores the typed text, so this reads the whole saved list.
            before = Suggestions(form, "TextBox1", "")
            form.AcceptButton.PerformClick()
        End Using
        ' A new form reads back only what reached the registry.
        Using form As Form1 = ShowForm()
            saved = Suggestions(form, "TextBox1", "saved")
        End Using
        ' Single checks that the text was kept exactly once. The equal lengths show that the
        ' empty-text click added nothing.
        Assert.Single(saved, text)
        Assert.Equal(before.Length, saved.Length)
    End Sub

    <Fact>
    Public Sub UpdateStringSourcesRaisesWhenTheKeyCannotBeWritten()
        ' No EndInit runs here. SetNamespace alone gives the box a RegistryStringSource.
        Using box As New TextBox, manager As New FormManager
            ' The registry takes no key name longer than 255 characters.
            manager.SetNamespace(box, New String("x"c, 300))
            ' The text is not empty, because empty text makes Update return before the registry is
            ' touched.
            box.Text = "text"
            Assert.Throws(Of ArgumentException)(Sub() manager.UpdateStringSources())
        End Using
    End Sub

    <Fact>
    Public Sub FileSystemBoxSuggestsTheEntriesOfTheTypedFolder()
        ' The trailing separator makes the cut at the last separator fall exactly at the end of
        ' the folder.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString()) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(folder)
        File.WriteAllText(folder & "one.txt", "")
        File.WriteAllText(folder & "two.txt", "")
        Using form As Form1 = ShowForm()
            ' The "o" after the folder is not used to filter, so both files come back. The entry
            ' order is not fixed, hence the sort.
            Dim strings() As String = Suggestions(form, "TextBox2", folder & "o")
            Array.Sort(strings)
            Assert.Equal(New String() {folder & "one.txt", folder & "two.txt"}, strings)
            ' The missing folder raises DirectoryNotFoundException, an IOException, which the
            ' source turns into no suggestions.
            Assert.Empty(Suggestions(form, "TextBox2", folder & "missing" & Path.DirectorySeparatorChar))
        End Using
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub HistoryAndMostRecentlyUsedBoxesSuggestTheShellsLists()
        Const History As String = "Software\Microsoft\Internet Explorer\TypedURLs"
        Const MostRecentlyUsed As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\RunMRU"
        ' Passing False lets a missing key pass. With both keys gone, each source takes its
        ' empty-array path.
        Registry.CurrentUser.DeleteSubKeyTree(History, False)
        Registry.CurrentUser.DeleteSubKeyTree(MostRecentlyUsed, False)
        Using form As Form1 = ShowForm()
            Assert.Empty(Suggestions(form, "TextBox3", "h"))
            Assert.Empty(Suggestions(form, "TextBox4", "h"))
        End Using
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(History)
            key.SetValue("url1", "http://one.example/")
            ' History reading stops at the first missing number, so url1 and url2 are read and
            ' url3 ends the loop.
            key.SetValue("url2", "/tmp/two")
        End Using
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(MostRecentlyUsed)
            key.SetValue("a", "notepad\1")
            key.SetValue("b", "http://b.example/\1")
            key.SetValue("MRUList", "ba")
        End Using
        Using form As Form1 = ShowForm()
            ' "/tmp/two" does not start with "h" and is still suggested, because these sources
            ' ignore the typed text.
            Assert.Equal(New String() {"http://one.example/", "/tmp/two"}, Suggestions(form, "TextBox3", "h"))
            Assert.Equal(New String() {"http://b.example/", "notepad"}, Suggestions(form, "TextBox4", "h"))
        End Using
    End Sub

End Class
