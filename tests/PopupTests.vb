' Starts the pop-up schedule and the PMtimer scripture pages directly, then checks what they show
' and what they pass to the main window. Schedules get show times two seconds ahead, and the
' message loop is pumped until a page opens. The schedule tests close the page they find, since
' each looks up exactly one open PMtimer.
Imports PrayerMachine

''' <summary>
''' The pop-up scriptures, their schedule, and what they hand to the main window.
''' </summary>
Public Class PopupTests
    Public Sub TheScheduleShowsAVersePage()
        Dim calendar = New PM().Calendar
        calendar.DailyVerseOption = 0
        ' The verse page is set for two seconds from now, with any "#" left by CStr removed.
        calendar.DVshowtime = Replace(CStr(TimeOfDay.AddSeconds(2)), "#", "")
        Dim schedule As New PopUpVerse(PrayerMachine.PrayerMachine.Sound)
        ' Fifty polls of 100 ms wait up to five seconds, leaving as soon as the page opens.
        For i = 1 To 50
            If Application.OpenForms.OfType(Of PMtimer).Any Then Exit For
            Pump(100)
        Next
        ' The schedule is disposed before the page is looked up, and exactly one PMtimer page must
        ' be open.
        schedule.Dispose()
        Dim page = Application.OpenForms.OfType(Of PMtimer).Single
        Assert.StartsWith("PM Daily Scriptures - ", page.Text)
        Assert.Matches("^Verse \d+ of \d+$", page.lblNavigate.Text)
        page.Close()
    End Sub

    Public Sub AWeeklyChapterShowsOnItsDayWhereWeeksStartOnMondayThoughTheTickComesLate()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' A cloned culture with Monday first checks that the weekly day still matches today's
        ' name; the thread's culture is put back in Finally.
        Dim mondayFirst = CType(culture.Clone, Globalization.CultureInfo)
        mondayFirst.DateTimeFormat.FirstDayOfWeek = DayOfWeek.Monday
        Threading.Thread.CurrentThread.CurrentCulture = mondayFirst
        Try
            Dim calendar = New PM().Calendar
            calendar.DailyChapterOption = 0
            calendar.SelWeekly = Today.ToString("dddd")
            calendar.DCshowtime = CStr(TimeOfDay.AddSeconds(2))
            Dim schedule As New PopUpVerse(PrayerMachine.PrayerMachine.Sound)
            ' No tick runs while the program is busy, so none lands in the show time's second.
            Threading.Thread.Sleep(3500)
            ' After the 3.5-second sleep the show time has passed, so this pumping checks that a
            ' late tick still opens the page.
            Pump(1500)
            schedule.Dispose()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' The expected title is built from GetDailyChapter for today, starting at verse 1.
        Dim daily = New CalFunc().GetDailyChapter(Today)
        Dim page = Application.OpenForms.OfType(Of PMtimer).Single
        Assert.StartsWith("PM Daily Scriptures - " & daily.BookName & " " & daily.Chapter & "v1", page.Text)
        page.Close()
    End Sub

    Public Sub AVersePageStepsThroughItsChapterAndHandsItOn()
        ' "vod" builds a verse page; its navigation label "Verse n of m" and its title are parsed
        ' to learn the passage.
        Dim page As New PMtimer("vod")
        page.Show()
        Dim parts = Split(Replace(page.lblNavigate.Text, "Verse ", ""), " of ")
        Dim verse = CInt(parts(0))
        Dim title = Replace(page.Text, "PM Daily Scriptures - ", "")
        ' Cutting at the last "v" and then at the last space handles books with spaces: "1 John
        ' 4v7" gives book "1 John" and chapter "4".
        title = title.Substring(0, title.LastIndexOf("v"))
        Dim book = title.Substring(0, title.LastIndexOf(" ")), chapter = title.Substring(title.LastIndexOf(" ") + 1)
        page.btnNext.PerformClick()
        page.btnNext.PerformClick()
        page.btnPrevious.PerformClick()
        ' Two steps forward and one back, clamped at the chapter's ends: verse 5 of 10 gives 6,
        ' verse 10 of 10 gives 9, and a one-verse chapter stays at 1.
        Dim expected = Math.Max(Math.Min(verse + 2, CInt(parts(1))) - 1, 1)
        Assert.Equal("Verse " & expected & " of " & parts(1), page.lblNavigate.Text)
        Assert.Contains("<br />", page.cadHTML())
        Assert.StartsWith(CStr(expected) & " - ", page.getText(New PMDBLib.BibleVerses With {.BookName = book, .Chapter = chapter, .Verse = expected}))

        ' The page hands the shown verse to the main window, to the notepad with its reference in
        ' parentheses and a CRLF, and to the favourites box as "book chapter".
        page.ToolStripButton1.PerformClick()
        Assert.Equal({book, chapter}, {Window.selbook.SelectedItem, Window.SelChapter.SelectedItem})
        Assert.StartsWith(expected & ": ", Window.RichTextBox2.Text)
        Window.pmbox.PMTextPad.Clear()
        page.btnPMPad.PerformClick()
        Assert.EndsWith("(" & book & " " & chapter & " " & expected & ")" & vbCrLf, Window.pmbox.PMTextPad.Text)
        page.btnFavorites.PerformClick()
        Assert.Equal(book & " " & chapter, Window.favbkchp.Text)
        Window.Button1.PerformClick()

        ' A 200 ms show timer pumped for 600 ms must have fired and hidden the page.
        page.ShowTime.Interval = 200
        page.ShowTime.Start()
        Pump(600)
        Assert.False(page.Visible)
    End Sub

    Public Sub AChapterPageShowsTheDaysChapter()
        ' "cad" builds a chapter page starting at verse 1 of today's chapter, in both its title
        ' and its HTML.
        Dim page As New PMtimer("cad")
        page.Show()
        Dim daily = New CalFunc().GetDailyChapter(Today)
        Assert.Equal("PM Daily Scriptures - " & daily.BookName & " " & daily.Chapter & "v1", page.Text)
        Assert.Contains("Daily Scripture: - " & daily.BookName & " " & daily.Chapter & " 1", page.cadHTML())
        Assert.StartsWith("1 - ", page.getText(New PMDBLib.BibleVerses With {.BookName = daily.BookName, .Chapter = daily.Chapter, .Verse = 1, .toVerse = 2}))
        ' Clicking the page's tool strip stops its show timer.
        Raise(page, "ToolStrip1_Click")
        Assert.False(page.ShowTime.Enabled)
        page.Close()
    End Sub
End Class
