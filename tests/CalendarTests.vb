' Drives the calendar tab through the main window to check the daily chapter in series and the
' random plans. SeriesTests sets a start passage and day through the Start point button, then
' reads the saved calendar back through a new PM and checks which chapter later days map to.
' RandomTests generates the plans into RanVOD.txt and RanCAD.txt and checks the list, the day
' buttons and the opened passages against those files. Tests run in the order written and share
' state: the refusal of earlier days relies on the plan started today by the test before it.
Imports PrayerMachine

''' <summary>
''' The calendar's chapters in series from a chosen start.
''' </summary>
Public Class SeriesTests
    ''' <summary>
    ''' Starts the series at the chapter's first verse with yesterday as the day, and answers OK to
    ''' every window the button opens.
    ''' </summary>
    Private Sub StartSeries(ByVal book As String, ByVal chapter As Integer, ByVal range As Integer)
        LookUp(book, chapter, 1, range)
        Window.MonthCalendar1.SetDate(Today.AddDays(-1))
        Using d As New Dialogs(DialogResult.OK)
            Window.btnStartPoint.PerformClick()
        End Using
    End Sub

    Public Sub ASeriesStartsAtTheChosenChapterAndDate()
        Window.TabControl1.SelectTab(2)
        If Not Window.InSeriesToolStripMenuItem.Checked Then Window.InSeriesToolStripMenuItem.PerformClick()
        PickDate(Today.AddDays(-1))
        ' Range 0, John 3 from yesterday: the saved start is book 43, chapter 3, on yesterday's
        ' date.
        StartSeries("John", 3, 0)
        Dim saved = New PM().Calendar
        Assert.Equal({43, 3}, {saved.PADStartChapter.Book, saved.PADStartChapter.Chapter})
        Assert.Equal(Today.AddDays(-1), saved.PADStartDate)
        PickDate(Today.AddDays(-1))
        Assert.Equal("John 3", Window.btnGoChapter.Text)
        ' One day after the start the next chapter is due, so yesterday gives John 3 and today
        ' gives John 4.
        PickDate(Today)
        Assert.Equal("John 4", Window.btnGoChapter.Text)
        Window.btnGoChapter.PerformClick()
        Assert.StartsWith("1: When therefore the LORD knew", Window.RichTextBox1.Text)

        ' The daily chapter list has three rows here; the days start at index 1, so Day #1 is the
        ' start day with John 3 and Day #2 follows.
        Window.btnDailyChapter.PerformClick()
        Assert.True(Window.cadlist.Visible)
        Assert.Equal(3, Window.cadlist.Items.Count)
        Assert.Equal("Day #1 = " & FormatDateTime(Today.AddDays(-1), DateFormat.ShortDate) & " : John - 3", Window.cadlist.Items(1))
        Assert.StartsWith("Day #2 = ", CStr(Window.cadlist.Items(2)))
        Window.cadlist.SelectedIndex = 2
        ' Setting SelectedIndex does not raise Click, so the handler is called directly; row 2,
        ' Day #2, opens John 4 in the lookup view.
        Raise(Window, "cadlist_Click")
        Assert.Equal({"John", "4"}, {Window.selbook.SelectedItem, Window.SelChapter.SelectedItem})
        Assert.StartsWith("1: When therefore", Window.RichTextBox2.Text)
    End Sub

    Public Sub TheStartIsTheBooksNumberInEveryRange()
        ' Whatever the lookup range, the saved start keeps only the book's number: 43 for John and
        ' 19 for Psalms.
        StartSeries("John", 3, 2)
        Assert.Equal(43, New PM().Calendar.PADStartChapter.Book)
        StartSeries("Psalms", 23, 1)
        Assert.Equal(19, New PM().Calendar.PADStartChapter.Book)
        Dim calendar As New CalFunc
        ' Starting at Psalms 23 yesterday, day 126 ahead is 127 days on, so 23 + 127 = 150, the
        ' last psalm; the next day runs on into Proverbs 1.
        Assert.Equal("Psalms 23", calendar.GetDailyChapter(Today.AddDays(-1)).BookName & " " & calendar.GetDailyChapter(Today.AddDays(-1)).Chapter)
        Assert.Equal("Psalms 150", calendar.GetDailyChapter(Today.AddDays(126)).BookName & " " & calendar.GetDailyChapter(Today.AddDays(126)).Chapter)
        Assert.Equal("Proverbs 1", calendar.GetDailyChapter(Today.AddDays(127)).BookName & " " & calendar.GetDailyChapter(Today.AddDays(127)).Chapter)
    End Sub

    Public Sub ASeriesCannotStartInTheFuture()
        Dim before = New PM().Calendar.PADStartDate
        ' With tomorrow chosen and OK answered, the button shows two windows, the second being the
        ' refusal, and the saved start date is unchanged.
        Window.MonthCalendar1.SetDate(Today.AddDays(1))
        Using d As New Dialogs(DialogResult.OK)
            Window.btnStartPoint.PerformClick()
            Assert.Equal(2, d.Seen.Count)
            Assert.StartsWith("Must selecat todays date", d.Seen(1))
        End Using
        Assert.Equal(before, New PM().Calendar.PADStartDate)
        ' Answering Cancel to the first window ends the job there, so only one window is seen.
        Using d As New Dialogs(DialogResult.Cancel)
            Window.btnStartPoint.PerformClick()
            Assert.Equal(1, d.Seen.Count)
        End Using
    End Sub
End Class

''' <summary>
''' The random chapter and verse plans.
''' </summary>
Public Class RandomTests
    ''' <summary>
    ''' Each plan line is split at '-': field 0 is the day number, 2 the book, 3 the chapter, and 4
    ''' and 5 the first and last verse.
    ''' </summary>
    Private Shared Function Plan(ByVal file As String) As String()()
        Return IO.File.ReadAllLines(file).Select(Function(l) Split(l, "-")).ToArray
    End Function

    Public Sub RandomPlansAreGeneratedListedAndOpened()
        Window.Hide()
        Window.MonthCalendar1.SetDate(Today)
        ' Choosing Random turns series mode off in the saved calendar before the plans are made.
        Window.RandomToolStripMenuItem.PerformClick()
        Assert.False(New PM().Calendar.InSeries)
        Using d As New Dialogs(DialogResult.OK)
            ' Both buttons are answered OK; the last window seen reports that the daily chapters
            ' were generated.
            Window.btnCreateRanVerses.PerformClick()
            Window.btnStartPoint.PerformClick()
            Assert.Equal("Random daily chapters generate successfull", d.Seen.Last)
        End Using
        Window.Show()
        Window.TabControl1.SelectTab(2)
        Dim verses = Plan("RanVOD.txt"), chapters = Plan("RanCAD.txt")
        ' Both plans hold 365 days numbered from 1, and in the chapter plan fields 4 and 5 are
        ' equal on every line.
        Assert.Equal({365, 365}, {verses.Length, chapters.Length})
        Assert.Equal({"1", "365"}, {verses(0)(0), verses(364)(0)})
        Assert.All(chapters, Sub(p) Assert.Equal(p(4), p(5)))

        Window.btnDailyVerses.PerformClick()
        Assert.Equal(2, Window.cadlist.Items.Count)
        ' Day #1 is today, because the plan was started today, and it shows book - chapter - first
        ' verse from the file's first line.
        Assert.Equal("Day #1 = " & FormatDateTime(Today, DateFormat.ShortDate) & " : " & verses(0)(2) & " - " & verses(0)(3) & " - " & verses(0)(4), Window.cadlist.Items(1))
        Window.cadlist.SelectedIndex = 1
        Raise(Window, "cadlist_Click")
        Assert.Equal({verses(0)(2), verses(0)(3)}, {Window.selbook.SelectedItem, Window.SelChapter.SelectedItem})
        Assert.StartsWith(verses(0)(4) & ": ", Window.RichTextBox2.Text)

        Window.btnDailyChapter.PerformClick()
        Window.cadlist.SelectedIndex = 1
        Raise(Window, "cadlist_Click")
        Assert.Equal({chapters(0)(2), chapters(0)(3)}, {Window.selbook.SelectedItem, Window.SelChapter.SelectedItem})

        ' Nine days on is index 9, the plan's tenth line, for both the chapter button and the
        ' verse button.
        PickDate(Today.AddDays(9))
        Assert.Equal(chapters(9)(2) & " " & chapters(9)(3), Window.btnGoChapter.Text)
        Assert.Equal(verses(9)(2) & " " & verses(9)(3) & "v" & verses(9)(4) & "-" & verses(9)(5), Window.btnGoVerse.Text)
        Window.btnGoVerse.PerformClick()
        Assert.Equal({verses(9)(2), verses(9)(3)}, {Window.selbook.SelectedItem, Window.SelChapter.SelectedItem})
        ' Opening the verse writes a heading with the same reference into the calendar text.
        Assert.Contains("Verse of the Day: " & verses(9)(2) & " " & verses(9)(3) & "v" & verses(9)(4) & "-" & verses(9)(5), Window.CalTextBox.Text)
        Window.btnGoChapter.PerformClick()
        Assert.StartsWith(UCase(chapters(9)(2)) & " Chapter " & chapters(9)(3), Window.lblchapternav.Text)
    End Sub

    Public Sub DaysBeforeThePlanAreRefused()
        Using d As New Dialogs(DialogResult.OK)
            ' The plan began today in the test before, so two days earlier returns a chapter with
            ' no book and shows one refusal.
            Dim before = New CalFunc().getRanDailyChapter(Today.AddDays(-2), New CalFunc().loadRanDailyChapter)
            Assert.Null(before.BookName)
            Assert.StartsWith("Cannot Select Backward days", d.Seen.Single)
        End Using
    End Sub

    Public Sub AMissingPlanIsReported()
        ' With the chapter plan moved away, loading reports the unreadable file; Finally moves it
        ' back so later tests still find it.
        IO.File.Move("RanCAD.txt", "RanCAD.bak")
        Try
            Using d As New Dialogs(DialogResult.OK)
                Dim plan = New CalFunc().loadRanDailyChapter()
                Assert.StartsWith("The file could not be read:", d.Seen.Single)
            End Using
        Finally
            IO.File.Move("RanCAD.bak", "RanCAD.txt")
        End Try
        ' Series mode is switched back on and saved.
        Window.InSeriesToolStripMenuItem.PerformClick()
        Assert.True(New PM().Calendar.InSeries)
    End Sub
End Class
