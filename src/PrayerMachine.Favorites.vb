Imports System.Threading
Imports System.Deployment
Imports System.Data.OleDb
Imports System.IO
Partial Public Class PrayerMachine
    Inherits System.Windows.Forms.Form

#Region "View Bible By Lookup (BK/OT/NT)"
    ''' <summary>
    ''' Fills selbook with one name per book number from ix to ie. It walks BibleTable in row order
    ''' and accepts a row only when its first column equals the next expected number, so later rows
    ''' for a book already added are passed over and the list stays in number order. It stops right
    ''' after adding ie. With (40, 66), the first row numbered 40 adds that book, then 41 is sought,
    ''' and so on up to 66. The "All Books" row is added only in lookup mode 0, which moves every
    ''' book one place down in that mode.
    ''' </summary>
    Sub lookupStyle(ix As Integer, ie As Integer)
        Dim i As Integer = ix
        selbook.Items.Clear()
        Dim row As DataRow
        If LookUp.SelectedIndex = 0 Then selbook.Items.Add("All Books")
        For Each row In kjvDS.Tables("BibleTable").Rows
            If CInt(row.Item(0)) = i Then
                selbook.Items.Add(row.Item(1))
                If i = ie Then Exit For
                i = i + 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Each lookup mode maps to a range of book numbers: 0 covers books 1 to 66, 1 covers 1 to 39,
    ''' and 2 covers 40 to 66.
    ''' </summary>
    Private Sub LookUp_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LookUp.SelectedIndexChanged
        Select Case LookUp.SelectedIndex
            Case 0 : lookupStyle(1, 66)
            Case 1 : lookupStyle(1, 39)
            Case 2 : lookupStyle(40, 66)
        End Select
        ' Index 0 is "All Books" in mode 0 but the first real book in the other two modes.
        selbook.SelectedIndex = 0
    End Sub
#End Region

#Region "Bible Verse of Day"
    Private Sub btnPrevious_Click(sender As System.Object, e As System.EventArgs) Handles btnPrevious.Click
        bibleVersePrv()
    End Sub

    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        bibleVerseNxt()
    End Sub

#End Region

#Region "Chapter by Chapter Reading"
    Private Sub btnPrevChptr_Click(sender As System.Object, e As System.EventArgs)
        If SelChapter.SelectedIndex > 1 Then
            SelChapter.SelectedIndex -= 1
            bibleText(1)
        End If
    End Sub
    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs)
        If SelChapter.SelectedIndex < SelChapter.Items.Count Then
            Try
                SelChapter.SelectedIndex += 1
                bibleText(1)
            Catch ex As Exception
                MsgBox("Maximum " & SelChapter.Items.Count - 1 & " Chapters in the Book of " & selbook.SelectedItem & "!", MsgBoxStyle.Information, "The Prayer Machine")
            End Try
        End If
    End Sub
#End Region

    ''' <summary>
    ''' PMUserMode 1 is used before a looked-up verse is shown, and 2 after a file is loaded into
    ''' the chapter view.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        PMUserMode(1)
    End Sub
    Private Sub ViewVod_Click(sender As System.Object, e As System.EventArgs) Handles btnPanelview.Click
        PMUserMode(2)
    End Sub
    ''' <summary>
    ''' Draws a random verse and keeps it in vod, so copyvod and btnAddThisVerse act on the same
    ''' verse; then shows its text and reference. The box is cleared first and the font is set
    ''' before SelectedText, so the inserted text takes that font.
    ''' </summary>
    Private Sub ToolStripButton4_Click_1(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        RichTextBox2.Clear()
        RichTextBox2.SelectionFont = New Font("Arial Black", 11, FontStyle.Regular)
        vod = randomVerse(3)
        RichTextBox2.SelectedText = getText(vod)
        lblShowverse.Text = vod.BookName & ": " & vod.Chapter & " v " & vod.Verse & " - " & vod.toVerse
    End Sub

    ''' <summary>
    ''' Index 0 of SelChapter is not a chapter, since SelectedFavorite requires an index above 0, so
    ''' stepping back stops at 1. bibleText(1) then shows the chapter from verse 1.
    ''' </summary>
    Private Sub btnPrevChapter_Click(sender As System.Object, e As System.EventArgs) Handles btnPrevChapter.Click
        If SelChapter.SelectedIndex > 1 Then
            SelChapter.SelectedIndex -= 1
            bibleText(1)
        End If
    End Sub

    ''' <summary>
    ''' The guard holds for every valid index, so on the last chapter the increment itself throws
    ''' and the catch reports the limit. Items.Count - 1 is the chapter count because index 0 is not
    ''' a chapter: a book with 5 chapters has 6 items, and stepping past index 5 shows "Maximum 5
    ''' Chapters".
    ''' </summary>
    Private Sub btnNextChapter_Click(sender As System.Object, e As System.EventArgs) Handles btnNextChapter.Click
        If SelChapter.SelectedIndex < SelChapter.Items.Count Then
            Try
                SelChapter.SelectedIndex += 1
                bibleText(1)
            Catch ex As Exception
                MsgBox("Maximum " & SelChapter.Items.Count - 1 & " Chapters in the Book of " & selbook.SelectedItem & "!", MsgBoxStyle.Information, "The Prayer Machine")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each SelectedText assignment inserts at the pad's caret and leaves the caret after the
    ''' insert. The bracketed reference therefore lands right after the verse text, and repeated
    ''' copies append in order.
    ''' </summary>
    Private Sub CopyVerse_Click(sender As System.Object, e As System.EventArgs) Handles CopyVerse.Click
        pmbox.PMTextPad.SelectedText = RichTextBox2.Text
        pmbox.PMTextPad.SelectedText = vbNewLine & "(" & lblVerse.Text & ")" & vbNewLine
        pmbox.Show()
    End Sub

    Private Sub viewmytext_Click(sender As System.Object, e As System.EventArgs) Handles viewmytext.Click
        pmbox.Show()
    End Sub

    ''' <summary>
    ''' Works like CopyVerse, but for the verse of the day, with the reference taken from
    ''' lblShowverse and no line break before it.
    ''' </summary>
    Private Sub copyvod_Click(sender As System.Object, e As System.EventArgs) Handles copyvod.Click
        pmbox.PMTextPad.SelectedText = RichTextBox2.Text
        pmbox.PMTextPad.SelectedText = "(" & lblShowverse.Text & ")" & vbNewLine
        pmbox.Show()
    End Sub
    ''' <summary>
    ''' Writes the chapter view to My Documents, naming the file after lblchapternav with its "Daily
    ''' Scriptures: " prefix removed; "Daily Scriptures: John 3" becomes "John 3.rtf". RichNoOleObjs
    ''' writes RTF without embedded OLE objects. A write error, such as a title with characters a
    ''' file name can't hold, is shown as its message rather than raised, and False is returned.
    ''' </summary>
    Function SaveWholeChapter() As Boolean
        Try
            RichTextBox1.SaveFile(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & Replace(lblchapternav.Text, "Daily Scriptures: ", "") & ".rtf", RichTextBoxStreamType.RichNoOleObjs)
            MsgBox("Chapter saved successfull, in " & Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & lblchapternav.Text & ".rtf" & vbNewLine & "Open My documents")
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Private Sub btnSaveChapter_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveChapter.Click
        SaveWholeChapter()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        ' Copies only when the selection is non-empty, matching the enabled state that
        ' RichTextBox1_SelectionChanged keeps.
        If RichTextBox1.SelectionLength > 0 Then RichTextBox1.Copy()
    End Sub

    Private Sub RichTextBox1_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles RichTextBox1.SelectionChanged
        If RichTextBox1.SelectionLength > 0 Then
            CopyToolStripMenuItem.Enabled = True
        Else
            CopyToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        RichTextBox1.SelectAll()
    End Sub

    ''' <summary>
    ''' Adds a category title. Groups takes the one-based position of the selected category type and
    ''' GType takes its text, which is what getList later matches on. After the title form is
    ''' hidden, the tree is rebuilt so the new title appears.
    ''' </summary>
    Private Sub btnGo_Click(sender As System.Object, e As System.EventArgs) Handles btnGo.Click
        Dim myPMDB As New PMDBLib.PMDataBase
        myPMDB.CreateOleDbCommand("INSERT INTO Favorite (Groups, GroupName, GType) VALUES(" & SelMyFavs.SelectedIndex + 1 & ",'" & SqlText(CatTitle.Text) & "','" & SqlText(CStr(SelMyFavs.SelectedItem)) & "')")
        TableLayoutPanel1.Visible = False
        ClosePanel(30)
        btnAddVerse.Enabled = True
        getList()
    End Sub
    Private Sub ToolStripButton8_Click(sender As System.Object, e As System.EventArgs)
        getList()
        CloseList(225)
        ListVerses.Items.Clear()
    End Sub

    ''' <summary>
    ''' Changing the category type collapses and empties the verse list, because the listed verses
    ''' belong to a title under the previous type. The new index is recorded on myPM.Favorite.
    ''' </summary>
    Private Sub SelMyFavs_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SelMyFavs.SelectedIndexChanged
        CloseList(225)
        ListVerses.Items.Clear()
        myPM.Favorite.SelMyFavs = SelMyFavs.SelectedIndex
    End Sub

    ''' <summary>
    ''' Builds two image lists. ListVerses gets only the bookmark image, which ListFVerse uses as
    ''' image 0. The CategoryList order fixes the indices getList passes: 0 open book, 1 bookmark
    ''' folder, 2 folder, 3 book, 4 document, 5 bookmark. Reordering these Adds changes every tree
    ''' icon. The three columns match the text and the two subitems ListFVerse adds.
    ''' </summary>
    Sub InitIcons()
        Dim imageList1 As New ImageList
        imageList1.Images.Add(My.Resources.Resources.bookmark)
        ListVerses.SmallImageList = imageList1

        imageList1 = New ImageList
        imageList1.Images.Add(My.Resources.Resources.bookmark_book_open)
        imageList1.Images.Add(My.Resources.Resources.bookmark_folder)
        imageList1.Images.Add(My.Resources.Resources.folder)
        imageList1.Images.Add(My.Resources.Resources.bookmark_book)
        imageList1.Images.Add(My.Resources.Resources.bookmark_document)
        imageList1.Images.Add(My.Resources.Resources.bookmark)
        CategoryList.ImageList = imageList1
        ListVerses.Columns.Add("Verse name", 100)
        ListVerses.Columns.Add("Book", 100)
        ListVerses.Columns.Add("ID", 60)
        ListVerses.View = View.Details
    End Sub

    ''' <summary>
    ''' Rebuilds the favourites tree from scratch in three levels: a root, one node per entry in
    ''' SelMyFavs, and under each entry the Favorite rows whose GType equals its text. Title nodes
    ''' use the row's first column as key and its third column as text, and the other handlers tell
    ''' titles apart by Level. BeginUpdate and EndUpdate hold repainting until all nodes are in.
    ''' </summary>
    Sub getList()
        Dim myPMDB As New PMDBLib.PMDataBase
        CategoryList.Nodes.Clear()
        CategoryList.BeginUpdate()
        CategoryList.Nodes.Add("top", "My Favorite Categories", 2, 1)
        Dim myReader As OleDbDataReader
        For Each myfavs In SelMyFavs.Items
            myReader = myPMDB.PMDataReader("SELECT * FROM Favorite WHERE GType = '" & SqlText(CStr(myfavs)) & "'")
            CategoryList.Nodes(0).Nodes.Add(CStr(myfavs), CStr(myfavs), 3, 0)
            While myReader.Read()
                ' The node just added for this type is always the root's last child, so Count - 1
                ' reaches it. The image pair shows the bookmark icon, or the document icon when
                ' selected.
                CategoryList.Nodes(0).Nodes(CategoryList.Nodes(0).Nodes.Count - 1).Nodes.Add(CStr(myReader.Item(0)), CStr(myReader.Item(2)), 5, 4)
            End While
            ' Each reader is closed before the next type's query opens another.
            myReader.Close()
        Next
        CategoryList.EndUpdate()
    End Sub
#Region "TreeListView/ListView"
    ''' <summary>
    ''' A level 1 node is a category type: its name is copied to SelMyFavs and the title and verse
    ''' buttons are disabled. A level 2 node is a title: those buttons are enabled and its verses
    ''' are listed. Selecting the root changes nothing here.
    ''' </summary>
    Private Sub CategoryList_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles CategoryList.AfterSelect
        If CategoryList.SelectedNode.Level = 1 Then
            SelMyFavs.Text = CategoryList.SelectedNode.Text
            btnDelCategory.Enabled = False
            btnDelFavVerse.Enabled = False
            btnAddVerse.Enabled = False
        ElseIf CategoryList.SelectedNode.Level = 2 Then
            btnDelCategory.Enabled = True
            btnDelFavVerse.Enabled = True
            btnAddVerse.Enabled = True
            ListFVerse()
        End If
    End Sub


    ''' <summary>
    ''' Animates Panel4 open in 3-pixel steps, spinning on Timer (seconds since midnight) for about
    ''' 10 ms per step, or until Timer goes back to 0 at midnight, then sets the exact height.
    ''' OpenPanel(88) passes through 3, 6, ... 87 and ends at 88. Nothing happens if the panel
    ''' already has that height. Panel heights act as state: 30 means the title form is open, 88 the
    ''' verse form, and 1 closed.
    ''' </summary>
    Sub OpenPanel(ByVal xs As Integer)
        Dim h As Integer
        Dim x As Double
        Dim t As Double
        If Not Panel4.Height = xs Then
            For h = 3 To xs Step 3
                Panel4.Height = h
                x = Microsoft.VisualBasic.DateAndTime.Timer
                t = x + 0.01

                While Microsoft.VisualBasic.DateAndTime.Timer < t And Microsoft.VisualBasic.DateAndTime.Timer >= x
                End While

            Next h
            Panel4.Height = xs
        End If
    End Sub
    ''' <summary>
    ''' Shrinks Panel4 from xs in 3-pixel steps and always ends at 1, even when it was already
    ''' closed. ClosePanel(88) passes through 88, 85, ... 4 and then sets 1.
    ''' </summary>
    Sub ClosePanel(ByVal xs As Integer)
        Dim i As Integer
        Dim x As Double
        Dim t As Double

        For i = xs To 3 Step -3
            Panel4.Height = i
            x = Microsoft.VisualBasic.DateAndTime.Timer
            t = x + 0.01
            While Microsoft.VisualBasic.DateAndTime.Timer < t And Microsoft.VisualBasic.DateAndTime.Timer >= x
            End While

        Next i
        Panel4.Height = 1

    End Sub
    ''' <summary>
    ''' Uses the same animation for the verse list, in 15-pixel steps of about 5 ms each.
    ''' OpenList(223) passes through 3, 18, ... 213 and ends at 223.
    ''' </summary>
    Sub OpenList(ByVal xs As Integer)
        Dim h As Integer
        Dim x As Double
        Dim t As Double
        If Not ListVerses.Height = xs Then
            For h = 3 To xs Step 15
                ListVerses.Height = h
                x = Microsoft.VisualBasic.DateAndTime.Timer
                t = x + 0.005

                While Microsoft.VisualBasic.DateAndTime.Timer < t And Microsoft.VisualBasic.DateAndTime.Timer >= x
                End While

            Next h
            ListVerses.Height = xs
        End If
    End Sub
    ''' <summary>
    ''' Collapses the verse list to 2 pixels, its closed height, and does nothing when it is already
    ''' 2. CloseList(225) passes through 225, 210, ... 15 and then sets 2.
    ''' </summary>
    Sub CloseList(ByVal xs As Integer)
        Dim i As Integer
        Dim x As Double
        Dim t As Double
        If Not ListVerses.Height = 2 Then
            For i = xs To 2 Step -15
                ListVerses.Height = i
                x = Microsoft.VisualBasic.DateAndTime.Timer
                t = x + 0.005
                While Microsoft.VisualBasic.DateAndTime.Timer < t And Microsoft.VisualBasic.DateAndTime.Timer >= x
                End While

            Next i
            ListVerses.Height = 2

        End If
    End Sub
    Private Sub btnAddCategory_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Builds a verse from the current selectors. If the selection is incomplete, it warns, closes
    ''' the verse form and returns an empty BibleVerses, whose fields the callers still display.
    ''' Chapter and verse are taken directly as list indices, and the range starts and ends on that
    ''' one verse. Book is the book's number: the list index in the all-books lookup, whose index 0
    ''' is "All Books", and the index shifted by 1 or 40 in the testament lookups, whose lists start
    ''' at book 1 or 40 with no such row.
    ''' </summary>
    Function SelectedVerse() As PMDBLib.BibleVerses
        Dim chosenVerse As New PMDBLib.BibleVerses
        If SelectedFavorite() Then
            chosenVerse = New PMDBLib.BibleVerses
            chosenVerse.BookName = selbook.SelectedItem
            chosenVerse.Chapter = SelChapter.SelectedIndex
            chosenVerse.Verse = selVerse.SelectedIndex
            chosenVerse.toVerse = selVerse.SelectedIndex
            If LookUp.SelectedIndex = 2 Then
                chosenVerse.Book = selbook.SelectedIndex + 40
            ElseIf LookUp.SelectedIndex = 1 Then
                chosenVerse.Book = selbook.SelectedIndex + 1
            Else
                chosenVerse.Book = selbook.SelectedIndex
            End If
        Else
            PlaySound(Sound.RegKey.FailedAlert.SoundPath)
            MsgBox("Nothing to Add to Favorite!" & vbNewLine & "Select 'Book', 'Chapter' and 'Verses' then click 'Add to Favorite' button", MsgBoxStyle.Information, "Prayer Machine Add to Favorites")
            GroupBox2.Visible = False
            ClosePanel(88)
            btnAddFavCat.Enabled = True
        End If
        Return chosenVerse
    End Function
    ''' <summary>
    ''' Closes the title form if it is open, opens the verse form, then fills it from the selectors.
    ''' The form opens before SelectedVerse runs, so an incomplete selection opens it and then
    ''' closes it again.
    ''' </summary>
    Private Sub btnAddVerse_Click(sender As System.Object, e As System.EventArgs) Handles btnAddVerse.Click
        If Panel4.Height = 30 Then
            TableLayoutPanel1.Visible = False
            ClosePanel(30)
        End If
        OpenPanel(88)
        GroupBox2.Visible = True
        favbkchp.Enabled = False
        FavVerse = SelectedVerse()
        favbkchp.Text = FavVerse.BookName & " " & FavVerse.Chapter
        favStart.Text = FavVerse.Verse
        favEnd.Text = FavVerse.toVerse
    End Sub
    Sub Add2Favorite(queryString As String)
        Dim myPMDB As New PMDBLib.PMDataBase
        myPMDB.CreateOleDbCommand(queryString)
    End Sub

    ''' <summary>
    ''' Doubles each apostrophe so the value stays inside a quoted SQL literal; O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Counts three conditions and returns True only when all three hold. The book counts when
    ''' selbook is past index 0 or when a testament lookup is active, because only the all-books
    ''' list has a non-book row at index 0. Chapter and verse each need an index above 0.
    ''' </summary>
    Function SelectedFavorite() As Boolean
        Dim msel As Boolean = False
        Dim selitems As Integer = 0
        If selbook.SelectedIndex > 0 Or LookUp.SelectedIndex > 0 Then selitems += 1
        If SelChapter.SelectedIndex > 0 Then selitems += 1
        If selVerse.SelectedIndex > 0 Then selitems += 1
        If selitems = 3 Then msel = True
        Return msel
    End Function

    ''' <summary>
    ''' Saves the verse range shown in the form under the selected title. The start and end are read
    ''' back from the text boxes, so edits there take effect, and CInt raises an exception if either
    ''' box is not a number. Apostrophes in the verse text become backticks rather than doubled
    ''' quotes, so the stored text differs from what getText returned. Chapter and verse numbers are
    ''' written as quoted text in the query.
    ''' </summary>
    Private Sub add2fav_Click(sender As System.Object, e As System.EventArgs) Handles add2fav.Click
        Dim myPMDB As New PMDBLib.PMDataBase
        If CategoryList.SelectedNode.Level = 2 Then
            FavVerse.Verse = CInt(favStart.Text)
            FavVerse.toVerse = CInt(favEnd.Text)
            Dim vCode As String = Replace(getText(FavVerse), "'", "`")
            Dim vQuery As String = "INSERT INTO myVerses (bkno, book, chapter, verse, endverse, groupname, versetext)" & "VALUES(" & FavVerse.Book _
                & ",'" & SqlText(FavVerse.BookName) & "','" & FavVerse.Chapter & "','" & FavVerse.Verse & "','" & FavVerse.toVerse & "','" & SqlText(CategoryList.SelectedNode.Text) & "','" & vCode & "')"
            myPMDB.CreateOleDbCommand(vQuery)
            GroupBox2.Visible = False
            ClosePanel(88)
            btnAddFavCat.Enabled = True
            btnAddVerse.Enabled = True
            ListFVerse()
        Else
            MsgBox("Select a title to add verses to!")
        End If
    End Sub

    ''' <summary>
    ''' For a title node, lists its verses and opens the list; for the root, collapses the list.
    ''' Each item's text has the form book: chapter v verse - endverse, with no spaces around v and
    ''' the dash, e.g. "John: 3v16-18", and ListVerses_SelectedIndexChanged splits that text apart
    ''' again. The second column holds the first 40 characters of the verse text plus "...". The
    ''' third holds the row's first column, which btnDelFavVerse uses as the ID.
    ''' </summary>
    Sub ListFVerse()
        If CategoryList.SelectedNode.Level = 2 Then
            Dim myPMDB As New PMDBLib.PMDataBase
            Dim myReader As OleDbDataReader = myPMDB.PMDataReader("SELECT * FROM myVerses WHERE groupname = '" & SqlText(CategoryList.SelectedNode.Text) & "'")
            ListVerses.Items.Clear()
            Dim lvi As ListViewItem
            While myReader.Read()
                lvi = New ListViewItem(CStr(myReader.Item("book") & ": " & myReader.Item("chapter") & "v" & myReader.Item("verse") & "-" & myReader.Item("endverse")), 0)
                lvi.SubItems.Add(Mid(CStr(myReader.Item("versetext")), 1, 40) & "...")
                lvi.SubItems.Add(CStr(myReader.Item(0)))
                ListVerses.Items.Add(lvi)
            End While
            myReader.Close()
            OpenList(223)
        ElseIf CategoryList.SelectedNode.Level = 0 Then
            CloseList(223)
        End If

    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        TableLayoutPanel1.Visible = False
        ClosePanel(29)
        btnAddVerse.Enabled = True
    End Sub

    ''' <summary>
    ''' Parses the item text back into selectors. "John: 3v16-18" splits on ": " into John and
    ''' 3v16-18, then on v into 3 and 16-18, then on - into 16 and 18. The book is chosen by name,
    ''' the chapter and verse indices are set directly, and bibleText starts at the first verse. Any
    ''' failure while setting them is shown as a message.
    ''' </summary>
    Private Sub ListVerses_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListVerses.SelectedIndexChanged
        If ListVerses.SelectedIndices.Count > 0 Then
            Dim lvi As ListViewItem = ListVerses.SelectedItems(0)
            PMUserMode(1)
            Dim bkchp(), verses() As String
            bkchp = Split(lvi.Text, ": ")
            verses = Split(Split(bkchp(1), "v")(1), "-")
            Try
                LookUp.SelectedIndex = 0
                selbook.SelectedItem = bkchp(0)
                SelChapter.SelectedIndex = CInt(Split(bkchp(1), "v")(0))
                selVerse.SelectedIndex = CInt(verses(0))
                bibleText(CInt(verses(0)))
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            StatusLabel.Text = "Viewing: " & bkchp(0) & " " & Split(bkchp(1), "v")(0) & " v" & verses(0)
        End If
    End Sub

    ''' <summary>
    ''' Sets the pad's selection font and colour before inserting, so the copied text keeps the
    ''' formatting found at the start of the chapter view's selection.
    ''' </summary>
    Private Sub CopyToPMbook_Click(sender As System.Object, e As System.EventArgs) Handles CopyToPMbook.Click
        pmbox.PMTextPad.SelectionFont = RichTextBox1.SelectionFont
        pmbox.PMTextPad.SelectionColor = RichTextBox1.SelectionColor
        pmbox.PMTextPad.SelectedText = RichTextBox1.SelectedText
        pmbox.Show()
    End Sub

    ''' <summary>
    ''' Switches to the favourites tab and makes sure the verse form is the one open. The title form
    ''' (height 30) is closed first, and the verse form is opened only if the panel is not already
    ''' at 88, so repeated clicks just refill it.
    ''' </summary>
    Private Sub btnAddVerse2Fav_Click(sender As System.Object, e As System.EventArgs) Handles btnAddVerse2Fav.Click
        TabControl1.SelectTab(1)
        If Panel4.Height = 30 Then
            TableLayoutPanel1.Visible = False
            ClosePanel(30)
        End If
        If Not Panel4.Height = 88 Then
            OpenPanel(88)
            GroupBox2.Visible = True
            favbkchp.Enabled = False
        End If
        FavVerse = SelectedVerse()
        favbkchp.Text = FavVerse.BookName & " " & FavVerse.Chapter
        favStart.Text = FavVerse.Verse
        favEnd.Text = FavVerse.toVerse
    End Sub

    Private Sub btnAddThisVerse_Click(sender As System.Object, e As System.EventArgs) Handles btnAddThisVerse.Click
        AddThisVerse(vod)
    End Sub
    ''' <summary>
    ''' Follows the same flow as btnAddVerse2Fav but fills the form from the given verse instead of
    ''' the selectors, so no selection check runs. btnAddVerse stays disabled until Button1 or
    ''' add2fav enables it again.
    ''' </summary>
    Sub AddThisVerse(avod As PMDBLib.BibleVerses)
        TabControl1.SelectTab(1)
        btnAddVerse.Enabled = False
        If Panel4.Height = 30 Then
            TableLayoutPanel1.Visible = False
            ClosePanel(30)
        End If
        If Not Panel4.Height = 88 Then
            OpenPanel(88)
            GroupBox2.Visible = True
            favbkchp.Enabled = False
        End If
        FavVerse = avod
        favbkchp.Text = FavVerse.BookName & " " & FavVerse.Chapter
        favStart.Text = FavVerse.Verse
        favEnd.Text = FavVerse.toVerse
    End Sub

    ''' <summary>
    ''' Only title nodes (level 2) can be deleted. Both deletes match on the title's name alone, so
    ''' the Favorite row and every verse filed under that name are removed, and the tree is then
    ''' rebuilt.
    ''' </summary>
    Private Sub btnDelCategory_Click(sender As System.Object, e As System.EventArgs) Handles btnDelCategory.Click
        If CategoryList.SelectedNode.Level > 1 Then
            Dim dNode As MsgBoxResult = MsgBox("Are You Sure You want to delete " & vbNewLine & "'" & CategoryList.SelectedNode.Text & "' and all its contents from the Title List?", MsgBoxStyle.YesNo, "Delete Favorite Title")
            If dNode = MsgBoxResult.Yes Then
                Dim selChild As String = CategoryList.SelectedNode.Text
                Dim myPMDB As New PMDBLib.PMDataBase
                myPMDB.CreateOleDbCommand("DELETE * FROM Favorite WHERE GroupName = '" & SqlText(selChild) & "'")
                myPMDB.CreateOleDbCommand("DELETE * FROM myVerses WHERE GroupName = '" & SqlText(selChild) & "'")
                getList()
            End If
        Else
            MsgBox("Select a title to delete")
        End If
    End Sub

    ''' <summary>
    ''' Deletes by the ID held in the item's third column, takes the item off the verse list, then
    ''' rebuilds the tree.
    ''' </summary>
    Private Sub btnDelFavVerse_Click(sender As System.Object, e As System.EventArgs) Handles btnDelFavVerse.Click
        If ListVerses.SelectedIndices.Count > 0 Then
            Dim dNode As MsgBoxResult = MsgBox("Are You Sure You want to delete " & vbNewLine & "'" & Mid(ListVerses.SelectedItems(0).Text, 1, 30) & "' from the Favorite List?", MsgBoxStyle.YesNo, "Delete Favorite Title")
            If dNode = MsgBoxResult.Yes Then
                Dim selChild As String = ListVerses.SelectedItems(0).SubItems(2).Text
                Dim myPMDB As New PMDBLib.PMDataBase
                myPMDB.CreateOleDbCommand("DELETE * FROM myVerses WHERE ID = " & selChild)
                ListVerses.SelectedItems(0).Remove()
                getList()
            End If
        Else
            MsgBox("Select a title to delete")
        End If
    End Sub

    ''' <summary>
    ''' Swaps the verse form for the title form, closing the 88-pixel panel first so the opening
    ''' animation starts from the closed height.
    ''' </summary>
    Private Sub btnAddFavCat_Click(sender As System.Object, e As System.EventArgs) Handles btnAddFavCat.Click
        If Panel4.Height = 88 Then
            GroupBox2.Visible = False
            ClosePanel(88)
        End If
        OpenPanel(30)
        TableLayoutPanel1.Visible = True
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If SaveWholeChapter() Then
            MsgBox("Chapter saved successfull, in " & Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & lblchapternav.Text & ".rtf" & vbNewLine & "Open My documents")
            StatusLabel.Text = "Saved successfull"
        End If
    End Sub

    ''' <summary>
    ''' Loads the chosen file into the chapter view, a ".txt" file as plain text and any other as
    ''' rich text, and titles it with the file name minus its extension, so "John 3.rtf" gives
    ''' "John 3". Load errors are shown as messages.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenFileDialog1.Filter = "Richtext files|*.rtf|Text files (*.txt)|*.txt"
        Dim DialogResult As System.Windows.Forms.DialogResult = OpenFileDialog1.ShowDialog
        If DialogResult = System.Windows.Forms.DialogResult.OK Then
            Try
                RichTextBox1.LoadFile(OpenFileDialog1.FileName, If(LCase(IO.Path.GetExtension(OpenFileDialog1.FileName)) = ".txt", RichTextBoxStreamType.PlainText, RichTextBoxStreamType.RichText))
                PMUserMode(2)
                lblchapternav.Text = Replace(IO.Path.GetFileName(OpenFileDialog1.FileName), IO.Path.GetExtension(OpenFileDialog1.FileName), "")
                StatusLabel.Text = "File Opened ('" & lblchapternav.Text & "')"
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Cancels the verse form and re-enables the buttons that the add-verse flow disabled.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        GroupBox2.Visible = False
        ClosePanel(88)
        btnAddFavCat.Enabled = True
        btnAddVerse.Enabled = True
    End Sub

    Private Sub AddToFavoritesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AddToFavoritesToolStripMenuItem.Click
        TabControl1.SelectTab(1)
    End Sub

#End Region

End Class
