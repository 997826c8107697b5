Imports System.Reflection.Assembly
Imports System.Drawing.Printing
Imports System.TimeSpan
Imports System.IO
Imports System.Windows.Forms.Form
Imports System
Imports System.Media
Imports PrayerMachine.PrayerMachineLibrary
Imports PrayerMachine.PMDBLib
Imports System.Net.Sockets
Imports System.ComponentModel
Imports System.Threading.Thread
Imports System.Data.OleDb
Imports System.Security
Imports Microsoft.Win32

Partial Public Class PrayerMachine
    Inherits System.Windows.Forms.Form

#Region "Menu Links"
    Private Sub VersesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersesToolStripMenuItem.Click
        ' The three favourites handlers switch to tab 1 and pick an entry in SelMyFavs by
        ' position: 0 for prayers, 1 for psalms and 2 for verses.
        TabControl1.SelectTab(1)
        SelMyFavs.SelectedIndex = 2
    End Sub

    Private Sub PsalmsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PsalmsToolStripMenuItem.Click
        TabControl1.SelectTab(1)
        SelMyFavs.SelectedIndex = 1
    End Sub

    Private Sub PrayersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrayersToolStripMenuItem.Click
        TabControl1.SelectTab(1)
        SelMyFavs.SelectedIndex = 0
    End Sub

#End Region

#Region "EDIT TEXT BTN CLicked"
    Private Sub btnEditText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditText.Click
        ' Copies the reader's font and colours first so the notepad looks like the chapter
        ' view, then copies the text itself.
        pmbox.PMTextPad.Font = RichTextBox1.Font
        pmbox.PMTextPad.ForeColor = RichTextBox1.ForeColor
        pmbox.PMTextPad.BackColor = RichTextBox1.BackColor

        pmbox.PMTextPad.Text = RichTextBox1.Text
        ' The file name is the navigation label without its "Daily Scriptures: " prefix, saved
        ' as .rtf.
        myPMText.FileName = Replace(lblchapternav.Text, "Daily Scriptures: ", "")
        myPMText.Ext = ".rtf"
        pmbox.Show()
    End Sub

#End Region

#Region "View Btn Click"
    Private Sub btnViewChapter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewChapter.Click
        PMUserMode(1)
        Dim a As Integer = 0
        ' Removes every label word so only book, chapter and verse tokens remain; for example
        ' "Daily Scriptures: 1 John Chapter 3 Verse 5" becomes "1 John 3 5".
        Dim str As String = Replace(lblchapternav.Text, "Daily Scriptures: ", "")
        str = Replace(str, "V ", "")
        str = Replace(str, "- ", "")
        str = Replace(str, "Chapter ", "")
        str = Replace(str, "Verse ", "")
        str = Replace(str, "to ", "")

        Dim split = Strings.Split(str, " ")
        a = 0
        LookUp.SelectedIndex = 0
        ' A leading number belongs to the book name. In "1 John 3 5" the book becomes "1 John"
        ' and a moves to 1; in "Genesis 2 4" the book is just "Genesis" and a stays 0.
        ' The labels show the book name in capitals, so it is found regardless of case.
        If (IsNumeric(split(0))) Then
            a = 1
            selbook.SelectedIndex = selbook.FindStringExact(split(0) & " " & split(a))
        Else
            selbook.SelectedIndex = selbook.FindStringExact(split(a))
        End If
        ' The next two tokens are used directly as combo indexes (chapter 3 gives index 3). A
        ' missing or non-numeric token throws and is reported in a message box instead of
        ' stopping the handler.
        Try
            a += 1
            SelChapter.SelectedIndex = split(a)
            a += 1
            selVerse.SelectedIndex = split(a)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Whatever the parse managed to select is displayed, even after a caught error.
        bibleText(selVerse.SelectedItem)

    End Sub

#End Region

#Region "Start Btn - generate chapters Clicked"
    Private Sub btnStartPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartPoint.Click
        ''''START PAD LOADER

        Dim msgResult As MsgBoxResult = MsgBox("Generate New Daily chapter, continue?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "PM Calendar")
        If msgResult = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ' Comparing OLE automation dates rejects any day after today, so a plan can only start
        ' today or earlier.
        If MonthCalendar1.SelectionRange.Start.ToOADate > Today.ToOADate Then
            PlaySound(Sound.RegKey.FailedAlert.SoundPath)
            MsgBox("Must selecat todays date or a previous day from today" & vbNewLine & "Fail to Generate Daily Chapters!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If InSeriesToolStripMenuItem.Checked Then
            If SelectedFavorite() = True Then
                ' The series start is the current book and chapter selection, with the book's
                ' number and toVerse widened to the number of verses listed for that chapter,
                ' i.e. the whole chapter.
                Dim srlfrom As BibleVerses = GetLookup()
                srlfrom.Book = SelectedVerse().Book
                srlfrom.toVerse = selVerse.Items.Count
                ' Saving the start chapter and start date in myPM.Calendar is what
                ' GetDailyChapter later uses to work out the chapter for any day.
                myPM.Calendar.PADStartChapter = srlfrom
                myPM.Calendar.PADStartDate = MonthCalendar1.SelectionRange.Start
            Else
                MsgBox("Select Book and Chapter to start from")
            End If
        Else
            myPM.Calendar.PADStartDate = MonthCalendar1.SelectionRange.Start
            Dim calf As New CalFunc
            ' The random chapter plan goes to RanCAD.txt with an end date 364 days after the
            ' selected day.
            calf.GetRanCAD("RanCAD.txt", DateAdd(DateInterval.Day, 364, MonthCalendar1.SelectionRange.Start))
            MsgBox("Random daily chapters generate successfull", MsgBoxStyle.Information, "PM Calender")
        End If
    End Sub
#End Region

#Region "Var - Cal Click"
    Private Sub MonthCalendar1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        ' Progress runs 10, then 60 after the chapter lookup; showVerse adds 20, 15 and 5, so
        ' the bar reaches 100 when the verse is shown.
        calProgress.Visible = True
        Dim calf As New CalFunc
        Dim dayChapter As New BibleVerses
        calProgress.Value = 10
        If InSeriesToolStripMenuItem.Checked Then
            ' In series mode the chapter comes from the saved start point; in random mode the
            ' day is looked up in the pregenerated random chapter list.
            dayChapter = calf.GetDailyChapter(MonthCalendar1.SelectionRange.Start)
            calProgress.Value = 60
        Else
            Dim ranList = calf.loadRanDailyChapter()
            dayChapter = calf.getRanDailyChapter(MonthCalendar1.SelectionRange.Start, ranList)
            calProgress.Value = 60
        End If

        ' The button caption is the day's chapter, and btnGoChapter_Click looks the same
        ' chapter up again for the same date.
        btnGoChapter.Text = dayChapter.BookName & " " & dayChapter.Chapter

        showVerse(MonthCalendar1.SelectionRange.Start)
        calProgress.Visible = False
    End Sub

    Sub showVerse(ByVal sdate As Date)

        '''''''''VERSES'''''''''''
        Dim calf As New CalFunc
        ' The random verse list is loaded on every call, so a regenerated RanVOD.txt is picked
        ' up the next time a date is selected.
        Dim ranList = calf.loadRanDailyVerse()
        calProgress.Value += 20


        ' The calendar area shows either the list or this text box, never both; showing the
        ' text box hides the list.
        cadlist.Visible = False
        CalTextBox.Visible = True
        CalTextBox.Clear()
        Dim vod As BibleVerses = calf.getRanDailyVerse(sdate, ranList)
        calProgress.Value += 15
        ' Each block sets SelectionFont and SelectionColor before assigning SelectedText, so
        ' the style applies to the text inserted at the caret. Changing the order would give
        ' text the previous block's style.
        CalTextBox.SelectionFont = New Font("Verdana", 10, FontStyle.Bold Or FontStyle.Underline)
        CalTextBox.SelectionColor = Color.DarkRed
        CalTextBox.SelectedText = "_________________________________" & vbNewLine
        CalTextBox.SelectionFont = New Font("Verdana", 10, FontStyle.Bold Or FontStyle.Underline)
        CalTextBox.SelectionColor = Color.DarkRed
        CalTextBox.SelectedText = "*********************************" & vbNewLine
        CalTextBox.SelectionFont = New Font("Verdana", 10, FontStyle.Bold Or FontStyle.Underline)
        CalTextBox.SelectionColor = Color.DarkGreen
        ' The heading takes the form book, chapter, "v", start verse, "-", end verse, for
        ' example "Psalms 23v1-6".
        CalTextBox.SelectedText = "Verse of the Day: " & vod.BookName & " " & vod.Chapter & "v" & vod.Verse & "-" & vod.toVerse & vbNewLine
        CalTextBox.SelectionFont = New Font("Verdana", 10, FontStyle.Regular)
        CalTextBox.SelectionColor = Color.DarkOrchid
        CalTextBox.SelectedText = getText(vod)
        calProgress.Value += 5
        CalTextBox.SelectionFont = New Font("Verdana", 10, FontStyle.Bold Or FontStyle.Underline)
        CalTextBox.SelectionColor = Color.DarkRed
        CalTextBox.SelectedText = "_________________________________" & vbNewLine
        CalTextBox.SelectionFont = New Font("Verdana", 10, FontStyle.Bold Or FontStyle.Underline)
        CalTextBox.SelectionColor = Color.DarkRed
        CalTextBox.SelectedText = "*********************************"
    End Sub


#End Region

#Region "GO - Daily Chapters btb clicked"
    Private Sub btnDailyChapter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDailyChapter.Click
        PlaySound(Sound.RegKey.Beep.SoundPath)
        goDailyChapter()
    End Sub

    Sub goDailyChapter()
        ' Swaps the calendar area from the verse text to the list.
        cadlist.Visible = True
        CalTextBox.Visible = False
        Dim calf As New CalFunc
        If InSeriesToolStripMenuItem.Checked Then
            ' In series mode GetCAD fills the list from the saved start point and the selected
            ' date; CalListMode is not changed on this path.
            calf.GetCAD(MonthCalendar1.SelectionRange.Start)
        Else
            Dim list = calf.loadRanDailyChapter
            calf.listRanDailyChapter(MonthCalendar1.SelectionRange.Start, list)
            ' Marks the list as random chapters so that a click reads book and chapter from
            ' rows 1 and 2 of the random chapter array.
            CalListMode = "rndchapter"
        End If
    End Sub

#End Region

#Region "GO - Chapters btn clicked"
    Private Sub btnGoChapter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoChapter.Click
        PMUserMode(1)
        goChapter(MonthCalendar1.SelectionRange.Start)
    End Sub

    Sub goChapter(ByVal sdate As DateTime)
        Dim calf As New CalFunc
        Dim vod As BibleVerses
        ' Uses the same series-or-random choice as the calendar click, so this shows the same
        ' chapter as the button caption for that date.
        If InSeriesToolStripMenuItem.Checked Then
            vod = calf.GetDailyChapter(sdate)
        Else
            vod = calf.getRanDailyChapter(sdate, calf.loadRanDailyChapter)
        End If
        Try
            ' A failed display, for example when there is nothing to select, is reported as a
            ' prompt to pick book, chapter and verse.
            ShowChapter(vod)
        Catch ex As Exception
            MsgBox("Select the 'Book', 'Chapter' and 'Verse' to View" & vbNewLine & ex.Message)
        End Try
    End Sub

#End Region

#Region "Cal list item Click"
    Private Sub cadlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cadlist.Click
        ' Only items after the first are acted on; a click on index 0 or on empty space (-1)
        ' does nothing.
        If cadlist.SelectedIndex > 0 Then
            PMUserMode(1)

            Dim calf As New CalFunc
            ' An item is split on ": " and then on " = ", and "Day #" is stripped; for example
            ' "Day #12 = ...: Genesis - 3" gives day 12 and the tail "Genesis - 3".
            Dim itemParts() As String = Split(cadlist.SelectedItem, ": ")
            Dim dayParts() As String = Split(itemParts(0), " = ")
            Dim daynum As Integer = Replace(dayParts(0), "Day #", "")
            ' The lookup combo is reset to its first entry before the book, chapter and verse
            ' are set.
            LookUp.SelectedIndex = 0
            Select Case CalListMode
                Case "verse"
                    ' The random arrays are indexed by field and then day: row 1 holds the
                    ' book name, row 2 the chapter index and row 3 the verse index.
                    Dim list = calf.loadRanDailyVerse()
                    selbook.SelectedItem = list(1, daynum)
                    SelChapter.SelectedIndex = list(2, daynum)
                    selVerse.SelectedIndex = list(3, daynum)


                Case "rndchapter"
                    Dim list = calf.loadRanDailyChapter()
                    selbook.SelectedItem = list(1, daynum)
                    SelChapter.SelectedIndex = list(2, daynum)
                    ' A random chapter is opened at verse index 1.
                    selVerse.SelectedIndex = 1  'Default Verse = 1

                    list = calf.loadRanDailyChapter()

                Case "srlchapter"
                    ' Serial items carry the book and chapter after the colon, separated by "
                    ' - ", so "Genesis - 3" opens Genesis at chapter index 3.
                    Dim bookChapter() As String = Split(itemParts(1), " - ")
                    selbook.SelectedItem = bookChapter(0)
                    SelChapter.SelectedIndex = bookChapter(1)
                    selVerse.SelectedIndex = 1
            End Select

            Try
                bibleText(selVerse.SelectedItem)

            Catch ex As Exception
                MsgBox("Select the 'Book', 'Chapter' and 'Verse' to View" & vbNewLine & ex.Message)
            End Try
        End If


    End Sub

#End Region

#Region "Random - In Series CHange to menu"
    Private Sub RandomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandomToolStripMenuItem.Click
        ' Keeps the two menu items mutually exclusive and mirrors the choice into
        ' myPM.Calendar.InSeries, reading Checked as it stands when the click is handled;
        ' turning Random off turns In Series on.
        If RandomToolStripMenuItem.Checked Then
            InSeriesToolStripMenuItem.Checked = False
            myPM.Calendar.InSeries = False
        Else
            InSeriesToolStripMenuItem.Checked = True
            myPM.Calendar.InSeries = True
        End If
    End Sub

    Private Sub InSeriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InSeriesToolStripMenuItem.Click
        ' Mirror of the Random handler, so one of the two modes is always checked after either
        ' is clicked.
        If InSeriesToolStripMenuItem.Checked Then
            RandomToolStripMenuItem.Checked = False
            myPM.Calendar.InSeries = True
        Else
            RandomToolStripMenuItem.Checked = True
            myPM.Calendar.InSeries = False
        End If
    End Sub

#End Region

#Region "btn - Random verses - create btn"
    Private Sub btnCreateRanVerses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateRanVerses.Click
        Dim msgResult As MsgBoxResult = MsgBox("Generate New Daily verses, continue?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "PM Calendar")
        If msgResult = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ' The same not-after-today check as the chapter generator.
        If MonthCalendar1.SelectionRange.Start.ToOADate > Today.ToOADate Then
            PlaySound(Sound.RegKey.FailedAlert.SoundPath)
            MsgBox("Must selecat todays date or a previous day from today" & vbNewLine & "Fail to Generate Daily Chapters!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The verse plan shares PADStartDate with the chapter plan, so generating verses also
        ' moves the start date the chapter plan uses.
        myPM.Calendar.PADStartDate = MonthCalendar1.SelectionRange.Start

        Dim calf As New CalFunc
        ' Writes the random verse plan to RanVOD.txt, covering up to 364 days after the
        ' selected day.
        calf.GetRanCAD("RanVOD.txt", DateAdd(DateInterval.Day, 364, MonthCalendar1.SelectionRange.Start))
    End Sub

#End Region

#Region "Random Verses Btn - Verse List Click"
    Private Sub btnDailyVerses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDailyVerses.Click
        PlaySound(Sound.RegKey.Beep.SoundPath)
        ' The mode is set before the list is filled so that a click on an item reads book,
        ' chapter and verse from the verse array.
        CalListMode = "verse"
        cadlist.Visible = True
        CalTextBox.Visible = False
        Dim calf As New CalFunc
        Dim list = calf.loadRanDailyVerse()
        ' The verse array is listed with the chapter-listing routine, passing the verse list
        ' in place of a chapter list.
        calf.listRanDailyChapter(MonthCalendar1.SelectionRange.Start, list)
    End Sub

#End Region

#Region "Random Verses - go btn "
    Private Sub btnGoVerse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoVerse.Click
        PlaySound(Sound.RegKey.Beep.SoundPath)
        PMUserMode(1)
        Dim calf As New CalFunc
        Dim rverse = calf.loadRanDailyVerse()
        ' DayNum turns the selected date into the column index used in the random verse array,
        ' the same index that cadlist items carry as "Day #".
        Dim daynum As Long = calf.DayNum(MonthCalendar1.SelectionRange.Start)
        LookUp.SelectedIndex = 0
        selbook.SelectedItem = rverse(1, daynum)
        SelChapter.SelectedIndex = rverse(2, daynum)
        selVerse.SelectedIndex = rverse(3, daynum)

        Try
            bibleText(selVerse.SelectedItem)
        Catch ex As Exception
            MsgBox("Select the 'Book', 'Chapter' and 'Verse' to View" & vbNewLine & ex.Message)
        End Try
    End Sub

#End Region

#Region "Search tabs' Menus"
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        TabControl1.SelectTab(0)
        ' Seeds the search box with the text selected in the chapter reader; the next handler
        ' uses the selection in RichTextBox2 instead.
        TextBox1.Text = RichTextBox1.SelectedText
        SearchMode()
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        TabControl1.SelectTab(0)
        TextBox1.Text = RichTextBox2.SelectedText
        SearchMode()
    End Sub

#Region "Search - Whole, Match, Phrase clicked"
    Private Sub wholeWord_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wholeWord.CheckedChanged
        ' Copies the checkbox state into the search settings held on myPM.
        If wholeWord.Checked Then
            myPM.Search.MatchWord = True
        Else
            myPM.Search.MatchWord = False
        End If
    End Sub

    Private Sub MatchCase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MatchCase.CheckedChanged
        If MatchCase.Checked Then
            myPM.Search.MatchCase = True
        Else
            myPM.Search.MatchCase = False
        End If
    End Sub

    Private Sub MatchPhrase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MatchPhrase.CheckedChanged
        ' Copies the phrase option into myPM.Search.
        If MatchPhrase.Checked Then
            myPM.Search.MatchPhrase = True
        Else
            myPM.Search.MatchPhrase = False
        End If
    End Sub

#End Region

    Private Sub VersesToolStripMenuItem1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersesToolStripMenuItem1.CheckedChanged
        ' The Verses and Chapter menu items write their checked state straight into
        ' myPM.Calendar.
        If VersesToolStripMenuItem1.Checked Then
            myPM.Calendar.Verses = True
        Else
            myPM.Calendar.Verses = False
        End If
    End Sub

    Private Sub ChapterToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChapterToolStripMenuItem.CheckedChanged
        If ChapterToolStripMenuItem.Checked Then
            myPM.Calendar.Chapter = True
        Else
            myPM.Calendar.Chapter = False
        End If
    End Sub

    Private Sub SearchToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem1.Click
        TabControl1.SelectTab(0)
        ' Show is called after selecting the tab so the window reappears on that page when
        ' opened from the tray menu.
        Me.Show()
    End Sub

    Private Sub PMCalendarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PMCalendarToolStripMenuItem.Click
        TabControl1.SelectTab(2)
        Me.Show()
    End Sub

    Private Sub FavoritesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FavoritesToolStripMenuItem1.Click
        TabControl1.SelectTab(1)

        Me.Show()
    End Sub

    Private Sub ExiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExiToolStripMenuItem.Click
        ' Hides and closes this form, then ends the whole application so other open forms,
        ' such as the notepad, close as well.
        Me.Visible = False
        Me.Close()
        Application.Exit()
    End Sub

    Private Sub PMNotePadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PMNotePadToolStripMenuItem.Click
        pmbox.Show()
    End Sub

#End Region

    Private Sub SettingsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem1.Click, OptionsToolStripMenuItem.Click
        OptionsPanel.ShowDialog()
    End Sub


#Region "Set the PM Clock"
    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        ' TimeOfDay is a Date, so the clock text is its default string conversion, refreshed
        ' on every timer tick.
        PMClock.Text = TimeOfDay
    End Sub
#End Region

#Region "Tool tips"
    ''' <summary>
    ''' Only stores the title, text and info icon on the tray icon; nothing here displays the
    ''' balloon.
    ''' </summary>
    Private Sub SetBalloonTip(ByVal bTitle As String, ByVal bText As String)
        NotifyIcon1.BalloonTipTitle = bTitle
        NotifyIcon1.BalloonTipText = bText
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
    End Sub
#End Region

#Region "Sounds"

    Public Shared Sub PlaySound(ByVal sndkey As String)
        ' Sounds play only while Sound.IsOn is true; Audio.Play takes a file path, and any
        ' failure such as a missing or unplayable file is shown in a message box rather than
        ' thrown.
        If Sound.IsOn Then
            Try
                My.Computer.Audio.Play(sndkey)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information, "Prayer Machine")
            End Try
        End If
    End Sub

#End Region


#Region "Menu item - Help"
    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click, HelpToolStripButton.Click
        ' The Help menu item and the Help toolbar button share this handler.
        pmhelp.Show()
    End Sub
#End Region

#Region "Menu item - Registration"
    Private Sub SoftwareRegistrationToolStripMenuItem_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles SoftwareRegistrationToolStripMenuItem.Click
        bssrf.ShowDialog()
    End Sub
#End Region


#Region "Lookups"

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Loads the stored vod into the lookup combos first, then shows text starting at its
        ' verse; errors from either step other than SetLookup end in a message box.
        SetLookup(vod)
        PMUserMode(1)
        Try
            bibleText(vod.Verse)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Printing"

    Private Sub PrintChapterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintChapterToolStripMenuItem.Click, PrintToolStripButton.Click
        ' The text is escaped as HTML and line feeds become HTML breaks, so the browser keeps the
        ' chapter's text and line layout when printing. The print dialog opens in
        ' wb_DocumentCompleted, once the browser has loaded the page.
        wb.DocumentText = System.Net.WebUtility.HtmlEncode(RichTextBox1.Text).Replace(vbLf, "<br />")
    End Sub

    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        wb.ShowPrintDialog()
    End Sub


#End Region

#Region "Backgroup workers"

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, _
                                 ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

    End Sub

#End Region

#Region "Display Icons"
    Public Sub BuyClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Asks TrackAffiliate for the purchase address and falls back to a fixed checkout
        ' address when it returns Nothing; Process.Start opens it in the default browser.
        Dim tarl As New TrackAffiliate
        Dim turl As String = tarl.regGetBuyURL("Harbor Lane Studio", "Prayer Machine", "0")
        If turl Is Nothing Then
            turl = "https://www.regnow.com/checkout/cart/add/PRODUCT-ID"
        End If
        Process.Start(turl)
    End Sub

    Sub GoBuy()
        ' Same steps as BuyClick, for callers that have no event arguments to pass.
        Dim tarl As New TrackAffiliate
        Dim turl As String = tarl.regGetBuyURL("Harbor Lane Studio", "Prayer Machine", "0")
        If turl Is Nothing Then
            turl = "https://www.regnow.com/checkout/cart/add/PRODUCT-ID"
        End If
        Process.Start(turl)
    End Sub
#End Region

End Class

#Region "Printing"
''' <summary>
''' Prints a text file as soon as it is constructed and deletes the file afterwards, so callers
''' hand over a file the program no longer needs.
''' </summary>
Public Class PrintingAccount

    Private printFont As Drawing.Font
    Private streamToPrint As System.IO.StreamReader
    ''' <summary>
    ''' Shared, so every instance writes and reads the same path; the constructor sets it just
    ''' before printing.
    ''' </summary>
    Private Shared filePath As String

    ''' <summary>
    ''' Construction starts printing at once and returns only after Printing has finished or
    ''' failed.
    ''' </summary>
    Public Sub New(ByVal fpath As String)
        filePath = fpath
        Printing()
    End Sub

    ' The PrintPage event is raised for each page to be printed.
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ' Called once per page; streamToPrint keeps its position between calls, so each page
        ' continues where the last one stopped.
        Dim linesPerPage As Single = 0
        Dim yPos As Single = 0
        Dim count As Integer = 0
        Dim leftMargin As Single = ev.MarginBounds.Left
        Dim topMargin As Single = ev.MarginBounds.Top
        Dim line As String = Nothing

        ' Calculate the number of lines per page.
        linesPerPage = ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics)

        ' Print each line of the file.
        While count < linesPerPage
            line = streamToPrint.ReadLine()
            If line Is Nothing Then
                Exit While
            End If
            ' Lines are stacked by font height from the top margin; with a margin height of
            ' 1000 and a line height of 20, lines are drawn at offsets 0, 20 and so on up to
            ' 980, 50 lines per page.
            yPos = topMargin + (count * printFont.GetHeight(ev.Graphics))
            ev.Graphics.DrawString(line, printFont, Drawing.Brushes.Black, leftMargin, yPos, New StringFormat())
            count += 1
        End While

        ' If more lines exist, print another page.
        If Not line Is Nothing Then
            ' A page that filled up without reaching end of file asks for another page; once
            ' ReadLine returns Nothing, printing ends.
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub

    Sub Printing()
        Try
            ' Opening the file comes before the inner Try, so if the open fails, the Finally,
            ' and with it the delete, never runs.
            streamToPrint = New System.IO.StreamReader(filePath)
            Try
                printFont = New Drawing.Font("Arial", 10)
                Dim pd As New Printing.PrintDocument()
                AddHandler pd.PrintPage, AddressOf pd_PrintPage
                ' Print raises PrintPage for every page before returning, so the stream is
                ' finished with when the Finally runs.
                pd.Print()

            Finally
                ' Runs whether printing succeeded or not, closing the reader and then deleting
                ' the printed file.
                streamToPrint.Close()
                File.Delete(filePath)
            End Try
        Catch ex As Exception
            ' Any failure, from opening, printing or deleting, is shown to the user and not
            ' passed to the caller.
            MessageBox.Show(ex.Message)
        End Try
    End Sub    ' Printing
End Class
#End Region
