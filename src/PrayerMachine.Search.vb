Partial Public Class PrayerMachine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a one-verse BibleVerses, with toVerse equal to Verse, for the row whose book name,
    ''' chapter and verse match the selected book, selected chapter and inx. It scans every row on
    ''' each call. If SelectedFavorite() is false or no row matches, an empty BibleVerses is
    ''' returned, and RichTextBox2 has still been cleared.
    ''' </summary>
    Public Function CurrentVerse() As PMDBLib.BibleVerses
        RichTextBox2.Clear()
        Dim myVerse As New PMDBLib.BibleVerses

        If SelectedFavorite() Then
            For Each row As DataRow In kjvDS.Tables("BibleTable").Rows()
                'Section for Selected  MP Favorite
                If row.Item(1) = selbook.SelectedItem And row.Item(2) = SelChapter.SelectedItem Then
                    If row.Item(3) = inx Then
                        myVerse.Book = CInt(row.Item(0))
                        myVerse.BookName = CStr(row.Item(1))
                        myVerse.Chapter = CInt(row.Item(2))
                        myVerse.Verse = CInt(row.Item(3))
                        myVerse.toVerse = CInt(row.Item(3))
                        lblVerse.Text = myVerse.BookName & " " & myVerse.Chapter & " V " & myVerse.Verse

                    End If
                End If

            Next


        End If
        Return myVerse
    End Function

    ''' <summary>
    ''' Moves one verse forward by scanning every row for the selected book name, the chapter and
    ''' the new inx. It writes "verse: text" into RichTextBox2, moves selVerse along and hands the
    ''' verse number to bibleText.
    ''' </summary>
    Public Sub bibleVerseNxt()

        ' The guard stops inx at the last verse: selVerse's item count less its "Verse" placeholder.
        ' With 5 verse items, inx at 3 becomes 4, and at 4 the call does nothing.
        If inx < selVerse.Items.Count() - 1 Then
            inx = inx + 1
            RichTextBox2.Clear()
            For Each row As DataRow In kjvDS.Tables("BibleTable").Rows()
                If row(1) = selbook.SelectedItem And row.Item(2) = SelChapter.SelectedIndex Then
                    If row.Item(3) = inx Then

                        lblVerse.Text = selbook.SelectedItem & " " & SelChapter.SelectedIndex & " V " & inx
                        ' Setting SelectionFont on the emptied box before assigning SelectedText
                        ' makes the inserted verse take Arial Black 11.
                        RichTextBox2.SelectionFont = New System.Drawing.Font("Arial Black", 11, FontStyle.Regular)
                        RichTextBox2.SelectedText = CInt(row.Item(3)) & ": " & row.Item(4)
                        ' Keeps the verse combo one step in line with inx for each matching row.
                        selVerse.SelectedIndex = selVerse.SelectedIndex + 1
                        bibleText(inx)

                    End If
                End If
            Next row
        End If
    End Sub

    ''' <summary>
    ''' Mirror of bibleVerseNxt going backward. It steps only while inx is above 1, so it stops at
    ''' the first verse.
    ''' </summary>
    Public Sub bibleVersePrv()

        If inx > 1 Then
            inx = inx - 1
            RichTextBox2.Clear()
            For Each row As DataRow In kjvDS.Tables("BibleTable").Rows()
                If row(1) = selbook.SelectedItem And row(2) = SelChapter.SelectedIndex Then
                    If row(3) = inx Then
                        lblVerse.Text = selbook.SelectedItem & " " & CInt(SelChapter.SelectedItem) & " V " & inx
                        RichTextBox2.SelectionFont = New System.Drawing.Font("Arial Black", 11, FontStyle.Regular)
                        RichTextBox2.SelectedText = CInt(row.Item(3)) & ": " & row.Item(4)
                        selVerse.SelectedIndex = selVerse.SelectedIndex - 1
                        bibleText(inx)

                    End If
                End If
            Next row
        End If
    End Sub


    ''' <summary>
    ''' Forward navigation simply delegates to bibleVerseNxt.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        bibleVerseNxt()
    End Sub

    ''' <summary>
    ''' Backward navigation simply delegates to bibleVersePrv.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        bibleVersePrv()
    End Sub

    ''' <summary>
    ''' Fills ChapterList with "All Books" at index 0, then one book name for each book number from
    ''' ix to ie. The rows must be in ascending book order: x waits for the first row of book x,
    ''' adds its name once, then waits for x + 1, and it stops after adding book ie. For (40, 66),
    ''' index 1 is book 40 and index 27 is book 66. This is the index-to-book mapping that
    ''' SearchMode relies on.
    ''' </summary>
    Public Sub searchchapter(ByVal ix As Integer, ByVal ie As Integer)

        Dim x As Integer
        x = ix
        ChapterList.Items.Clear()
        ChapterList.Items.Add("All Books")
        For Each row As DataRow In kjvDS.Tables("BibleTable").Rows()
            If CInt(row.Item(0)) = x Then
                ChapterList.Items.Add(row(1))

                If x = ie Then Exit Sub
                x = x + 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Writes RichTextBox1 as RTF without OLE objects to Testdoc.rtf in the user's Documents
    ''' folder, replacing any file already there.
    ''' </summary>
    Public Sub SaveFile()

        RichTextBox1.SaveFile(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Testdoc.rtf", RichTextBoxStreamType.RichNoOleObjs)

    End Sub
    ''' <summary>
    ''' Selects the first case-sensitive occurrence of searchString in TextBox1. IndexOf returns -1
    ''' when the string is absent, and the selection is then left unchanged.
    ''' </summary>
    Public Sub SelectMyString(ByVal searchString As String)

        Dim index As Integer = TextBox1.Text.IndexOf(searchString, 0)

        If Not index = -1 Then
            TextBox1.[Select](index, searchString.Length)
        End If


    End Sub

    ''' <summary>
    ''' Steps the chapter combo back one entry, never below index 1, and shows verse 1 of the new
    ''' chapter through bibleText(1).
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If SelChapter.SelectedIndex > 1 Then
            SelChapter.SelectedIndex = SelChapter.SelectedIndex - 1
            bibleText(1)
        End If


    End Sub

    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Index 0 hides the book list, so the whole text is searched. Indexes 1 and 2 list books 1–39
    ''' or 40–66 with "All Books" preselected. Index 3 lists all 66 books and preselects index 1,
    ''' the first book, because a single-book search needs a book.
    ''' </summary>
    Private Sub SearchCat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchCat.SelectedIndexChanged

        If SearchCat.SelectedIndex = 0 Then
            ChapterList.Visible = False
        ElseIf SearchCat.SelectedIndex = 1 Then
            ChapterList.Visible = True
            Call searchchapter(1, 39)
            ChapterList.SelectedIndex = 0
        ElseIf SearchCat.SelectedIndex = 2 Then
            ChapterList.Visible = True
            Call searchchapter(40, 66)
            ChapterList.SelectedIndex = 0

        ElseIf SearchCat.SelectedIndex = 3 Then
            ChapterList.Visible = True
            Call searchchapter(1, 66)
            ChapterList.SelectedIndex = 1
        End If
        myPM.Search.SearchCategory = SearchCat.SelectedIndex


    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call SearchMode()
    End Sub
    ''' <summary>
    ''' Does nothing when the search box is empty. Otherwise it clears the result list, picks a
    ''' branch by the category's item text and sums SearchEngine's 0 or 1 over every row it tests.
    ''' The Case labels must equal the SearchCat item strings exactly; for any other text no row is
    ''' tested, and the progress bar is only shown and hidden again.
    ''' </summary>
    Public Sub SearchMode()
        Dim SearchCount As Integer = 0
        If TextBox1.Text = "" Then

        Else
            SearchCount = 0
            StatusLabel.Text = "Searching " & SearchCat.SelectedItem & ChapterList.SelectedItem
            ListBox1.Items.Clear()
            pmProgressBar1.Visible = True

            Select Case SearchCat.SelectedItem
                Case "Search All"
                    For Each row As DataRow In kjvDS.Tables("BibleTable").Rows()
                        SearchCount = SearchCount + SearchEngine(row)
                        ' Progress comes from the row's book number, so book 33 gives 50 and book
                        ' 66 gives 100.
                        If pmProgressBar1.Value <> CInt((row.Item(0) / 66) * 100) Then pmProgressBar1.Value = (row.Item(0) / 66) * 100
                    Next
                    StatusLabel.Text = "Finish Searching " & SearchCat.SelectedItem & ". Found " & SearchCount & " verses."
                Case "Old Testament"
                    For Each row As DataRow In kjvDS.Tables("BibleTable").Rows()

                        ' After "All Books", index n is book n, because the Old Testament list
                        ' starts at book 1.
                        If ChapterList.SelectedIndex = 0 Then
                            If CInt(row.Item(0)) < 40 Then
                                SearchCount = SearchCount + SearchEngine(row)
                            End If
                        Else
                            If ChapterList.SelectedIndex = CInt(row.Item(0)) Then
                                SearchCount = SearchCount + SearchEngine(row)
                            End If
                        End If

                        If pmProgressBar1.Value <> CInt((row.Item(0) / 66) * 100) Then pmProgressBar1.Value = (row.Item(0) / 66) * 100
                    Next
                    StatusLabel.Text = "Finish Searching " & SearchCat.SelectedItem & ", " & ChapterList.SelectedItem & ". Found " & SearchCount & " verses."
                Case "New Testament"
                    For Each row As DataRow In kjvDS.Tables("BibleTable").Rows()

                        If row.Item(0) > 39 Then
                            If ChapterList.SelectedIndex = 0 Then
                                SearchCount = SearchCount + SearchEngine(row)
                            ElseIf (ChapterList.SelectedIndex + 39) = CInt(row.Item(0)) Then
                                SearchCount = SearchCount + SearchEngine(row)
                            End If
                        End If
                        If pmProgressBar1.Value <> CInt((row.Item(0) / 66) * 100) Then pmProgressBar1.Value = (row.Item(0) / 66) * 100
                    Next
                    StatusLabel.Text = "Finish Searching " & SearchCat.SelectedItem & ", " & ChapterList.SelectedItem & ". Found " & SearchCount & " verses."
                Case "Search Book"
                    For Each row As DataRow In kjvDS.Tables("BibleTable").Rows()
                        ' The Search Book list also starts at book 1, so the selected index is the
                        ' book number.
                        If ChapterList.SelectedIndex = CInt(row.Item(0)) Then
                            SearchCount = SearchCount + SearchEngine(row)
                        End If
                        If pmProgressBar1.Value <> CInt((row.Item(0) / 66) * 100) Then pmProgressBar1.Value = (row.Item(0) / 66) * 100
                    Next
                    StatusLabel.Text = "Finish Searching " & SearchCat.SelectedItem & ", " & ChapterList.SelectedItem & ". Found " & SearchCount & " verses."
            End Select
            pmProgressBar1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Tests one row's verse text against the words of TextBox1, split on single spaces. On a match
    ''' it adds a "book-name-chapter-verse-first 38 characters..." line to ListBox1 and returns 1;
    ''' otherwise it returns 0. MatchPhrase takes precedence, so whole-word matching applies only
    ''' when it is off.
    ''' </summary>
    Public Function SearchEngine(ByVal dr As DataRow) As Integer
        Dim listed As Integer = 0
        Dim searchWords(), verseWords() As String
        Dim verseText As String
        Dim searchWord, verseWord As String
        Dim i, j As Integer
        Dim found As Integer
        searchWords = Split(TextBox1.Text, " ")
        found = 0

        If wholeWord.Checked And MatchPhrase.Checked = False Then

            ' Only these five punctuation marks are removed, so "LORD," compares equal to "LORD"
            ' while other characters stay part of a word.
            verseText = Replace(dr.Item(4), ",", "")
            verseText = Replace(verseText, ":", "")
            verseText = Replace(verseText, ".", "")
            verseText = Replace(verseText, ";", "")
            verseText = Replace(verseText, "?", "")
            verseWords = Split(verseText, " ")
            ' found counts the search words that equal some verse word. Exit For counts each
            ' search word at most once, and word order does not matter. For "love God" against
            ' "God is love.", both words are found, found is 2 and the verse is listed.
            For i = 0 To searchWords.Length - 1
                For j = 0 To verseWords.Length - 1
                    If MatchCase.Checked = True Then
                        searchWord = searchWords(i)
                        verseWord = verseWords(j)
                    Else
                        searchWord = LCase(searchWords(i))
                        verseWord = LCase(verseWords(j))
                    End If
                    'Compare search word with verse words

                    If searchWord = verseWord Then
                        found = found + 1
                        Exit For
                    End If
                Next
            Next

            If found = searchWords.Length Then
                ' ListBox1_SelectedIndexChanged splits this line on "-" and reads the name,
                ' chapter and verse from fields 1 to 3.
                ListBox1.Items.Add(dr(0) & "-" & dr(1) & "-" & CInt(dr(2)) & "-" & CInt(dr(3)) & "-" & Mid(CStr(dr(4)), 1, 38) & "...")
                listed = listed + 1
            End If
        Else
            ' The whole search text is one substring. InStr returns a 1-based position or 0, and
            ' case is ignored by lowering both sides.
            If MatchPhrase.Checked Then
                If MatchCase.Checked Then
                    If InStr(CStr(dr.Item(4)), TextBox1.Text) > 0 Then
                        ListBox1.Items.Add(dr(0) & "-" & dr(1) & "-" & CInt(dr(2)) & "-" & CInt(dr(3)) & "-" & Mid(CStr(dr(4)), 1, 38) & "...")
                        listed = listed + 1
                    End If
                Else
                    If InStr(LCase(dr.Item(4)), LCase(TextBox1.Text)) > 0 Then
                        ListBox1.Items.Add(dr(0) & "-" & dr(1) & "-" & CInt(dr(2)) & "-" & CInt(dr(3)) & "-" & Mid(CStr(dr(4)), 1, 38) & "...")
                        listed = listed + 1
                    End If

                End If
            Else


                ' Each word counts if it appears anywhere in the verse, even inside a longer word,
                ' so "love" matches "beloved". All words must be found.
                For j = 0 To searchWords.Length - 1          'Run string search through verse


                    If MatchCase.Checked Then
                        If InStr(CStr(dr.Item(4)), searchWords(j)) > 0 Then
                            found = found + 1
                        End If

                    Else
                        If InStr(LCase(dr.Item(4)), LCase(searchWords(j))) > 0 Then
                            found = found + 1
                        End If
                    End If

                Next j

                If found = searchWords.Length Then
                    ListBox1.Items.Add(dr(0) & "-" & dr(1) & "-" & CInt(dr(2)) & "-" & CInt(dr(3)) & "-" & Mid(CStr(dr(4)), 1, 38) & "...")
                    listed = listed + 1
                End If
            End If
        End If

        Return listed


    End Function

    ''' <summary>
    ''' Returns early when nothing is selected. Otherwise it parses the result line, sets the book
    ''' by name and the chapter and verse by index from the numbers, then shows the verse. Any
    ''' exception while moving is shown in a message box, and the status line is set either way.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim st As String()
        If ListBox1.SelectedIndex = -1 Then Exit Sub
        PMUserMode(1)
        st = Split(ListBox1.SelectedItem, "-")
        LookUp.SelectedIndex = 0
        Try
            selbook.SelectedItem = st(1)
            SelChapter.SelectedIndex = st(2)
            selVerse.SelectedIndex = st(3)
            bibleText(st(3))
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
        StatusLabel.Text = "Viewing: " & st(1) & " " & st(2) & " v" & st(3)

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows AboutBox1 modally, and the call returns only when the box is closed.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

End Class
