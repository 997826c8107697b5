' Drives the main window's lookup bar and verse-of-the-day panel the way a reader would, then
' reads back labels, list contents and the two rich text boxes. Every test acts on the one default
' window reached through Window, so list ranges and selections carry over from one test to the
' next. LookUp sets range, book, chapter and verse in that order because each choice refills the
' list after it. The picked verse lands in RichTextBox2 and the whole chapter in RichTextBox1.
Imports PrayerMachine

''' <summary>
''' Looking up a passage, stepping through it, and the verse of the day panel.
''' </summary>
Public Class LookupTests
    Public Sub ViewShowsTheChapterWithTheVerseMarkedAndSavesTheChoice()
        ' Chapter and verse are list indices that equal their numbers, because index 0 of each
        ' list is a placeholder (see the verse-0 case below).
        LookUp("John", 3, 16, range:=2)
        Window.ToolStripButton1.PerformClick()
        Assert.Equal("John 3 V 16", Window.lblVerse.Text)
        Assert.Equal("16: For God so loved the world, that he gave his only begotten Son, that whosoever believeth in him should not perish, but have everlasting life.", Window.RichTextBox2.Text)
        ' RichTextBox1 holds the whole chapter from verse 1, so the picked verse is found by its
        ' "16: " prefix, and its first three characters must be dark red.
        Assert.StartsWith("1: There was a man of the Pharisees", Window.RichTextBox1.Text)
        Window.RichTextBox1.Select(Window.RichTextBox1.Text.IndexOf("16: For God"), 3)
        Assert.Equal(Color.DarkRed.ToArgb, Window.RichTextBox1.SelectionColor.ToArgb)
        ' The stored choice keeps Book as 2, the range index given to LookUp, while Chapter and
        ' Verse are the picked numbers.
        Dim saved = New PM().Config.SelectedBook
        Assert.Equal({2, 3, 16}, {saved.Book, saved.Chapter, saved.Verse})
        Assert.Equal("John", saved.BookName)
    End Sub

    Public Sub EachRangeListsItsBooks()
        ' Range 0 puts "All Books" first, so Revelation sits at 66 and the list holds 67 items;
        ' ranges 1 and 2 have no such entry.
        Window.LookUp.SelectedIndex = 0
        Assert.Equal({"All Books", "Genesis"}, {Window.selbook.Items(0), Window.selbook.Items(1)})
        Assert.Equal("Revelation", Window.selbook.Items(66))
        Window.LookUp.SelectedIndex = 1
        Assert.Equal(39, Window.selbook.Items.Count)
        Assert.Equal({"Genesis", "Malachi"}, {Window.selbook.Items(0), Window.selbook.Items(38)})
        Window.LookUp.SelectedIndex = 2
        Assert.Equal(27, Window.selbook.Items.Count)
        Assert.Equal("Matthew", Window.selbook.Items(0))
        ' Jude's one chapter gives two chapter items and its 25 verses give 26 verse items, each
        ' list carrying a placeholder at index 0.
        Window.selbook.SelectedItem = "Jude"
        Assert.Equal(2, Window.SelChapter.Items.Count)
        Window.SelChapter.SelectedIndex = 1
        Assert.Equal(26, Window.selVerse.Items.Count)
    End Sub

    Public Sub NothingIsShownUntilBookChapterAndVerseArePicked()
        ' Verse index 0 is the placeholder, so the view click must leave RichTextBox2 alone; the
        ' sentinel text shows it was not rewritten.
        LookUp("Ruth", 1, 0)
        Window.RichTextBox2.Text = "unchanged"
        Window.ToolStripButton1.PerformClick()
        Assert.Equal("unchanged", Window.RichTextBox2.Text)
    End Sub

    Public Sub StepsVerseByVerseAndChapterByChapter()
        LookUp("John", 3, 16)
        Window.ToolStripButton1.PerformClick()
        Window.ToolStripButton5.PerformClick()
        Assert.Equal("John 3 V 17", Window.lblVerse.Text)
        Assert.StartsWith("17: For God sent not his Son", Window.RichTextBox2.Text)
        ' Two steps back from 17 reach 15, and the verse list's selected index follows the verse
        ' shown.
        Window.btnPrevious.PerformClick()
        Window.btnPrevious.PerformClick()
        Assert.StartsWith("15: That whosoever", Window.RichTextBox2.Text)
        Assert.Equal(15, Window.selVerse.SelectedIndex)
        ' Moving to chapter 4 and back refills RichTextBox1 from each chapter's first verse.
        Window.btnNextChapter.PerformClick()
        Assert.StartsWith("1: When therefore the LORD knew", Window.RichTextBox1.Text)
        Window.btnPrevChapter.PerformClick()
        Assert.StartsWith("1: There was a man", Window.RichTextBox1.Text)
    End Sub

    Public Sub TheBooksEndsStopTheSteps()
        LookUp("Jude", 1, 25)
        Window.ToolStripButton1.PerformClick()
        ' At Jude's last verse the next-verse step stays on 25 instead of running past the end.
        Window.ToolStripButton5.PerformClick()
        Assert.Equal(25, Window.selVerse.SelectedIndex)
        Assert.StartsWith("25: To the only wise God", Window.RichTextBox2.Text)
        ' The dialog scope answers the warning with OK and records its text, so the single message
        ' can be asserted while the chapter stays at 1.
        Using d As New Dialogs(DialogResult.OK)
            Window.btnNextChapter.PerformClick()
            Assert.Equal({"Maximum 1 Chapters in the Book of Jude!"}, d.Seen)
        End Using
        ' Going back from chapter 1 keeps index 1, and going back from verse 1 keeps verse 1.
        Window.btnPrevChapter.PerformClick()
        Assert.Equal(1, Window.SelChapter.SelectedIndex)
        LookUp("Jude", 1, 1)
        Window.ToolStripButton1.PerformClick()
        Window.btnPrevious.PerformClick()
        Assert.Equal(1, Window.selVerse.SelectedIndex)
        Assert.StartsWith("1: Jude, the servant", Window.RichTextBox2.Text)
    End Sub

    Public Sub VerseOfTheDayPanel()
        Window.btnPanelview.PerformClick()
        Assert.True(Window.ToolStrip4.Visible)
        Window.ToolStripButton4.PerformClick()
        Dim shown = Window.lblShowverse.Text
        ' The label reads like "Book: Chapter v From - To"; turning the three separators into "|"
        ' gives four parts, so "Psalms: 23 v 1 - 3" becomes Psalms, 23, 1, 3, and the passage is
        ' expected to span three verses.
        Dim parts = Split(Replace(Replace(Replace(shown, ": ", "|"), " v ", "|"), " - ", "|"), "|")
        Assert.Equal(4, parts.Length)
        Assert.Equal(CInt(parts(2)) + 2, CInt(parts(3)))
        Assert.NotEmpty(Window.RichTextBox2.Text)
        ' ToolStripButton2 hands the passage to the lookup bar: book, chapter index and the first
        ' verse in RichTextBox2, with ToolStrip3 shown.
        Window.ToolStripButton2.PerformClick()
        Assert.Equal(parts(0), Window.selbook.SelectedItem)
        Assert.Equal(CInt(parts(1)), Window.SelChapter.SelectedIndex)
        Assert.StartsWith(parts(2) & ": ", Window.RichTextBox2.Text)
        Assert.True(Window.ToolStrip3.Visible)
        Window.btnPanelview.PerformClick()
        Window.ToolStripButton3.PerformClick()
        Assert.True(Window.ToolStrip3.Visible)
    End Sub

    Public Sub ViewChapterOpensTheChapterNamedInItsLabel()
        ' ShowChapter fills the panel's label from the passage given, and btnViewChapter opens
        ' whatever that label names.
        Window.ShowChapter(New PMDBLib.BibleVerses With {.BookName = "1 John", .Chapter = 4, .toVerse = 21})
        Window.btnPanelview.PerformClick()
        Window.btnViewChapter.PerformClick()
        Assert.Equal({"1 John", "4"}, {Window.selbook.SelectedItem, Window.SelChapter.SelectedItem})
        Assert.StartsWith("1: Beloved, believe not every spirit", Window.RichTextBox1.Text)
        ' Psalms is not among range 2's 27 books, so opening it must switch the range to "All
        ' Books" without showing any message.
        Window.LookUp.SelectedIndex = 2
        Window.ShowChapter(New PMDBLib.BibleVerses With {.BookName = "Psalms", .Chapter = 68, .toVerse = 35})
        Window.btnPanelview.PerformClick()
        Using d As New Dialogs(DialogResult.OK)
            Window.btnViewChapter.PerformClick()
            Assert.Empty(d.Seen)
        End Using
        Assert.Equal({"All Books", "Psalms", "68"}, {Window.LookUp.SelectedItem, Window.selbook.SelectedItem, Window.SelChapter.SelectedItem})
        Assert.StartsWith("1: Let God arise", Window.RichTextBox1.Text)
    End Sub
End Class
