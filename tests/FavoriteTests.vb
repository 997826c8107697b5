' Builds favourite titles and their verses through the main window's Favorites tab, then checks
' them in the tree, the verse list and the Favorite and myVerses tables. A title is added with Add
' category, typing the title and Go, under the category last chosen from the menu. Verses come
' from the lookup bar or from the verse of the day. The tests run in order on one database: the
' second deletes what the first stored, and its final count of zero rows holds only because no
' other title is left by then.
Imports PrayerMachine

''' <summary>
''' Favourite titles under Prayers, Psalms and Verses, and their verses.
''' </summary>
Public Class FavoriteTests
    Private Function Titles(ByVal category As String) As String()
        ' Root node 0 holds one node per category, which is found by its key.
        Return Window.CategoryList.Nodes(0).Nodes(category).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray
    End Function

    Private Sub AddTitle(ByVal title As String)
        Window.btnAddFavCat.PerformClick()
        Window.CatTitle.Text = title
        Window.btnGo.PerformClick()
    End Sub

    Private Sub SelectTitle(ByVal category As String, ByVal title As String)
        Window.CategoryList.SelectedNode = Window.CategoryList.Nodes(0).Nodes(category).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = title)
    End Sub

    Private Function Listed() As String()
        Return Window.ListVerses.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
    End Function

    Public Sub TitlesHoldTheLookedUpVerseAndTheVerseOfTheDay()
        Window.VersesToolStripMenuItem.PerformClick()
        ' The Verses menu item opens tab 1 with the category list at index 2.
        Assert.Equal({1, 2}, {Window.TabControl1.SelectedIndex, Window.SelMyFavs.SelectedIndex})
        AddTitle("Comfort")
        Assert.Equal({"Comfort"}, Titles("Verses"))
        SelectTitle("Verses", "Comfort")
        LookUp("John", 14, 1)
        Window.btnAddVerse2Fav.PerformClick()
        ' The add form starts at the looked-up verse, John 14 verse 1 to 1; raising the end to 3
        ' stores verses 1 to 3.
        Assert.Equal({"John 14", "1", "1"}, {Window.favbkchp.Text, Window.favStart.Text, Window.favEnd.Text})
        Window.favEnd.Text = "3"
        Window.add2fav.PerformClick()
        Window.btnPanelview.PerformClick()
        ' The verse-of-the-day label is cut at ': ', ' - ' and ' v ' into book, chapter, first and
        ' last verse, which rebuild the expected row in the list's 'Book: CvF-L' form.
        Dim vod = Split(Replace(Replace(Window.lblShowverse.Text, ": ", " v "), " - ", " v "), " v ")
        Window.btnAddThisVerse.PerformClick()
        Window.add2fav.PerformClick()
        Assert.Equal({"John: 14v1-3", vod(0) & ": " & vod(1) & "v" & vod(2) & "-" & vod(3)}, Listed)
        Assert.Contains("Let not your heart be troubled", Window.ListVerses.Items(0).SubItems(1).Text)

        ' Reloading the tree from the database and reselecting the title shows that both rows were
        ' stored.
        Window.getList()
        SelectTitle("Verses", "Comfort")
        Assert.Equal(2, Listed.Length)
        ' With lookup range 1 set, selecting the first row opens John 14 at verse 1 without
        ' showing any window.
        Window.LookUp.SelectedIndex = 1
        Using d As New Dialogs(DialogResult.OK)
            Window.ListVerses.Items(0).Selected = True
            Assert.Empty(d.Seen)
        End Using
        Assert.Equal({"John", "14"}, {Window.selbook.SelectedItem, Window.SelChapter.SelectedItem})
        Assert.Equal("Viewing: John 14 v1", Window.StatusLabel.Text)
        Assert.StartsWith("1: Let not your heart", Window.RichTextBox2.Text)
    End Sub

    Public Sub VersesAndTitlesAreDeletedOnlyWhenConfirmed()
        SelectTitle("Verses", "Comfort")
        Window.ListVerses.SelectedItems.Clear()
        Window.ListVerses.Items(1).Selected = True
        ' Answering No leaves both rows; answering Yes removes only the selected second row, the
        ' verse of the day.
        Using d As New Dialogs(DialogResult.No)
            Window.btnDelFavVerse.PerformClick()
        End Using
        Assert.Equal(2, Rows("myVerses"))
        Using d As New Dialogs(DialogResult.Yes)
            Window.btnDelFavVerse.PerformClick()
        End Using
        Assert.Equal(1, Rows("myVerses"))
        SelectTitle("Verses", "Comfort")
        Assert.Equal({"John: 14v1-3"}, Listed)
        ' Deleting the title with Yes removes it from the tree and removes its verses from
        ' myVerses too.
        Using d As New Dialogs(DialogResult.Yes)
            Window.btnDelCategory.PerformClick()
        End Using
        Assert.Empty(Titles("Verses"))
        Assert.Equal({0, 0}, {Rows("Favorite"), Rows("myVerses")})
    End Sub

    Public Sub TitlesKeepToTheirCategoryAndMayHoldApostrophes()
        Window.PsalmsToolStripMenuItem.PerformClick()
        ' The apostrophe in the title must survive both storing and listing.
        AddTitle("David's songs")
        Window.PrayersToolStripMenuItem.PerformClick()
        AddTitle("Morning")
        ' Each title appears only under the category chosen before it was added.
        Assert.Equal({"David's songs"}, Titles("Psalms"))
        Assert.Equal({"Morning"}, Titles("Prayers"))
        SelectTitle("Psalms", "David's songs")
        LookUp("Psalms", 23, 1)
        Window.btnAddVerse2Fav.PerformClick()
        Window.add2fav.PerformClick()
        Assert.Equal({"Psalms: 23v1-1"}, Listed)
        ' Prayers was the category chosen last, and the saved category index reads 0.
        Assert.Equal(0, New PM().Favorite.SelMyFavs)
    End Sub

    Public Sub AVerseNeedsACompleteLookup()
        ' Verse index 0 leaves no verse chosen, so adding is refused with one message and the add
        ' form stays hidden.
        LookUp("Ruth", 2, 0)
        Using d As New Dialogs(DialogResult.OK)
            Window.btnAddVerse2Fav.PerformClick()
            Assert.Equal(1, d.Seen.Count)
            Assert.StartsWith("Nothing to Add to Favorite!", d.Seen(0))
        End Using
        Assert.False(Window.GroupBox2.Visible)
    End Sub
End Class
