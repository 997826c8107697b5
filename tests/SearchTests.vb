' These tests drive the search tab entirely through the shared Window's controls. The Search
' helper sets the category, book and option boxes, clicks the search button and returns the list
' box items. Each result string joins book number, book name, chapter, verse and text with
' hyphens, and the tests split or prefix-match on those fields. Because every call rewrites all
' the options, no test inherits another's settings, except the book choice, which is only applied
' when a category is chosen.
Imports PrayerMachine

''' <summary>
''' The search tab, its categories and options, its results, and searching a selection.
''' </summary>
Public Class SearchTests
    Private Function Search(ByVal text As String, Optional ByVal category As Integer = 0, Optional ByVal book As Integer = 0,
                            Optional ByVal whole As Boolean = True, Optional ByVal matchCase As Boolean = False, Optional ByVal phrase As Boolean = False) As String()
        Window.SearchCat.SelectedIndex = category
        ' With category 0 the chapter list is hidden, so the book index is left as it is.
        If category > 0 Then Window.ChapterList.SelectedIndex = book
        Window.wholeWord.Checked = whole
        Window.MatchCase.Checked = matchCase
        Window.MatchPhrase.Checked = phrase
        Window.TextBox1.Text = text
        Window.btnSearch.PerformClick()
        ' Every list item is expected to be a String; any other item type makes Cast throw.
        Return Window.ListBox1.Items.Cast(Of String).ToArray
    End Function

    Public Sub SearchListsTheVersesAndOpensTheOneClicked()
        ' Index 2 is the last of the three verses the status line reports.
        Assert.Equal("43-John-11-35-Jesus wept....", Search("Jesus wept")(2))
        Assert.Equal("Finish Searching Search All. Found 3 verses.", Window.StatusLabel.Text)
        ' Setting the selection alone fills the verse view and status, without a click.
        Window.ListBox1.SelectedIndex = 2
        Assert.Equal("35: Jesus wept.", Window.RichTextBox2.Text)
        Assert.Equal("Viewing: John 11 v35", Window.StatusLabel.Text)
    End Sub

    Public Sub CategoriesKeepToTheirBooks()
        Assert.Empty(Search("Jesus", category:=1))
        ' The first hyphen field is the book number, and category 2 keeps it between 40 and 66.
        Assert.All(Search("Jesus", category:=2), Sub(r) Assert.InRange(CInt(Split(r, "-")(0)), 40, 66))
        Assert.All(Search("Jesus", category:=2, book:=4), Sub(r) Assert.StartsWith("43-John-", r))
        ' The book index counts within the category's own list, so index 4 under category 2 and
        ' index 43 under category 3 both mean John.
        Assert.Equal(Search("Jesus", category:=2, book:=4).Length, Search("Jesus", category:=3, book:=43).Length)
        Assert.All(Search("Adam", category:=1, book:=1), Sub(r) Assert.StartsWith("1-Genesis-", r))
        Assert.NotEmpty(Search("Adam", category:=1, book:=1))
        Assert.Equal("Genesis", Window.ChapterList.SelectedItem)
        Search("Adam", category:=0)
        Assert.False(Window.ChapterList.Visible)
    End Sub

    Public Sub WholeWordCaseAndPhraseNarrowTheMatch()
        ' Without the phrase option, word order does not change the results.
        Assert.Equal(Search("Jesus wept"), Search("wept Jesus"))
        Assert.Empty(Search("belove"))
        Assert.NotEmpty(Search("belove", whole:=False))
        Assert.Empty(Search("jesus wept", matchCase:=True))
        ' Turning off whole-word with case ignored gives the same three verses as "Jesus wept".
        Assert.Equal(3, Search("jesus wept", whole:=False).Length)
        Assert.Empty(Search("jesus wept", whole:=False, matchCase:=True))
        Assert.Single(Search("God so loved the world", phrase:=True))
        Assert.Empty(Search("so God loved", phrase:=True))
        Assert.Empty(Search("god SO loved", phrase:=True, matchCase:=True))
        ' A term ending in a comma still only returns verses containing "LORD".
        Assert.Empty(Search("LORD,", whole:=True).Where(Function(r) Not r.Contains("LORD")))
        Assert.Empty(Search(""))
    End Sub

    Public Sub SelectedTextIsSearchedFromEitherView()
        LookUp("John", 11, 35)
        Window.ToolStripButton1.PerformClick()
        ' In "35: Jesus wept." the characters from 4 to 8 spell "Jesus".
        Window.RichTextBox2.Select(4, 5)
        Window.SearchToolStripMenuItem.PerformClick()
        Assert.Equal("Jesus", Window.TextBox1.Text)
        Assert.Equal(0, Window.TabControl1.SelectedIndex)
        Dim start = Window.RichTextBox1.Text.IndexOf("35: Jesus wept")
        ' Adding 10 skips "35: Jesus " so that the four selected characters are "wept".
        Window.RichTextBox1.Select(start + 10, 4)
        Window.ToolStripMenuItem1.PerformClick()
        Assert.Equal("wept", Window.TextBox1.Text)
        Assert.Contains("43-John-11-35-Jesus wept....", Window.ListBox1.Items.Cast(Of String))
    End Sub

    Public Sub OptionsAreRememberedEachUnderItsOwnName()
        Search("grace", category:=2, whole:=False, matchCase:=True, phrase:=True)
        Dim saved = New PM().Search
        ' The whole-word box is stored as MatchWord.
        Assert.Equal({True, False, True}, {saved.MatchCase, saved.MatchWord, saved.MatchPhrase})
        Assert.Equal(2, saved.SearchCategory)
        ' Flipping every option shows that each one is saved under its own name.
        Search("grace", category:=0, whole:=True, matchCase:=False, phrase:=False)
        saved = New PM().Search
        Assert.Equal({False, True, False}, {saved.MatchCase, saved.MatchWord, saved.MatchPhrase})
    End Sub
End Class
