Partial Public Class PrayerMachine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The close button does not end the program. A user close is cancelled, the window is hidden,
    ''' and a balloon tip points to the tray icon. Any other close reason plays the exit sound, ends
    ''' the application unless the close already comes from Application.Exit, and disposes the tray
    ''' icon, which Mono does not dispose with the form's components.
    ''' </summary>
    Private Sub PrayerMachine_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
            SetBalloonTip("Prayer Machine", "Prayer Machine is running, Click on this Icon to access Prayer Machine")
            NotifyIcon1.ShowBalloonTip(5)
        Else
            PlaySound(Sound.RegKey.ExitPM.SoundPath)
            If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
            NotifyIcon1.Dispose()
        End If


    End Sub

    Private Sub PrayerMachine_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' When the stored install date equals this value, first-run setup runs and myPM is
        ' rebuilt. This must happen before the sound, demo and config reads below, which all
        ' depend on myPM.
        If myPM.Installed.iDate = "#12:00:00 AM#" Then
            Dim pmset As New pmsetup
            pmset.FirstRun()
            myPM = New PM
        End If


        Sound.LoadSounds()

        ' A Thanks value of 0 puts the program in demo mode. More than 15 days after the install
        ' date, the user must enter a key or exit. OK opens the bssrf dialog: cancelling it calls
        ' GoBuy and exits, and any other result restarts the application. While in demo mode, a
        ' Buy menu item is always added.
        If myPM.Installed.Thanks = 0 Then
            Dim df As Long
            df = DateDiff(DateInterval.Day, myPM.Installed.iDate, Today)


            If df > 15 Then
                NotifyIcon1.Visible = False
                Dim res As MsgBoxResult
                res = MsgBox("Demo Expired, If you like the prayer Machine and continue to use it purchase the prayer machine now." & vbNewLine & "If you already have the software key then Click Ok to Enter Software Key, or Cancel to exit Prayer Machine", MsgBoxStyle.OkCancel, "Prayer Machine")
                If res = MsgBoxResult.Ok Then
                    bssrf.ShowDialog()
                    If bssrf.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        GoBuy()
                        Application.Exit()
                    Else
                        Application.Restart()
                    End If
                Else
                    GoBuy()
                    Application.Exit()
                End If

            End If
            MenuStrip1.Items.Add("Buy Prayer Machine", My.Resources.go, AddressOf BuyClick)
        End If

        calProgress.Visible = False


        ' The data set must be filled before anything below, because the book list, the random
        ' verse and every text display read its BibleTable.
        kjvDS = kjvdb.smDataAdapter(kjvDS)
        LookUp.SelectedIndex = myPM.Config.SelectedBook.Book
        ' pmInit copies the saved Calendar settings onto the menu checks. This must run before the
        ' InSeries check further down, which reads the menu state rather than myPM.
        pmInit()

        Dim calf As New CalFunc()
        pmCont = calf.BibleContent

        ' Rows are read in table order, and column 0 is the book number. A book name is added only
        ' when its number equals the next expected one, so each book appears once. Because "Books"
        ' sits at index 0, book n lands at index n.
        Dim booknum As Integer = 1
        selbook.Items.Add("Books")
        For Each r As DataRow In kjvDS.Tables("BibleTable").Rows
            If CInt(r(0)) = booknum Then
                selbook.Items.Add(r(1))
                booknum = booknum + 1

            End If
        Next


        selbook.SelectedIndex = 0

        SearchCat.SelectedIndex = 0


        searchchapter(1, 66)
        ChapterList.SelectedIndex = 0

        Dim bbl As New PMDBLib.BibleVerses
        If InSeriesToolStripMenuItem.Checked = True Then

            bbl = calf.GetDailyChapter(Today)
        Else
            bbl = calf.getRanDailyChapter(Today, calf.loadRanDailyChapter)

        End If

        btnGoChapter.Text = bbl.BookName & " " & bbl.Chapter
        StatusLabel.Text = "Prayer Machine Ready"
        SetLookup(myPM.Config.SelectedBook)
        ' vod must be set before PMUserMode(2) runs, since mode 2 shows and reads vod.
        vod = randomVerse(3)

        ' The Verses and Chapter flags choose the start view: verse-of-day mode or single-verse
        ' mode, showing either the daily chapter bbl or the saved selection.
        If myPM.Calendar.Verses = True And myPM.Calendar.Chapter = True Then
            lblVerse.Text = "PRAYER OF THE DAY"
            PMUserMode(2)
            ShowChapter(bbl)


        ElseIf myPM.Calendar.Verses = True And myPM.Calendar.Chapter = False Then
            vod = randomVerse(3)
            PMUserMode(2)
            ShowChapter(myPM.Config.SelectedBook)

        ElseIf myPM.Calendar.Verses = False And myPM.Calendar.Chapter = True Then
            Try
                PMUserMode(1)
                ShowChapter(bbl)
            Catch ex As Exception
                MsgBox("Select the 'Book', 'Chapter' and 'Verse' to View" & vbNewLine & ex.Message)
            End Try

        ElseIf myPM.Calendar.Verses = False And myPM.Calendar.Chapter = False Then
            Try
                PMUserMode(1)
                bibleText(myPM.Config.SelectedBook.Verse)
            Catch ex As Exception
                MsgBox("Select the 'Book', 'Chapter' and 'Verse' to View" & vbNewLine & ex.Message)
            End Try

        End If

        ' Whenever the chapter flag is set, the daily chapter is drawn into RichTextBox1 again
        ' after the branch above.
        If myPM.Calendar.Chapter = True Then
            ShowChapter(bbl)
        End If
        InitIcons()
        getList()

        pmProgressBar1.Visible = False
        TableLayoutPanel1.Visible = False
        Panel4.Height = 1
        showVerse(Date.Today)

        ' The interval is in milliseconds, so 1000 makes one tick per second.
        timer1.Interval = 1000

        timer1.Start()
        PlaySound(Sound.RegKey.Startup.SoundPath)

    End Sub
    Sub pmInit()
        If myPM.Calendar.InSeries = True Then
            InSeriesToolStripMenuItem.Checked = True
            RandomToolStripMenuItem.Checked = False
        Else
            InSeriesToolStripMenuItem.Checked = False
            RandomToolStripMenuItem.Checked = True
        End If

        VersesToolStripMenuItem1.Checked = myPM.Calendar.Verses
        ChapterToolStripMenuItem.Checked = myPM.Calendar.Chapter
        SelMyFavs.SelectedIndex = myPM.Favorite.SelMyFavs
        wholeWord.Checked = myPM.Search.MatchWord
        MatchCase.Checked = myPM.Search.MatchCase
        MatchPhrase.Checked = myPM.Search.MatchPhrase
        SearchCat.SelectedIndex = myPM.Search.SearchCategory
        TabControl1.SelectTab(myPM.Config.StartUpTab)
        popverses = New PopUpVerse(Sound)
    End Sub
    ''' <summary>
    ''' This is shared, so it can be called without a form reference. Each call builds a fresh
    ''' PopUpVerse and replaces the one held in popverses before showing it.
    ''' </summary>
    Public Shared Sub PopVerse()
        popverses = New PopUpVerse(Sound)


        popverses.Show()
        Threading.Thread.Sleep(0)
    End Sub
    ''' <summary>
    ''' The index-based lookups assume that the chapter and verse lists keep their placeholder at
    ''' index 0, so chapter n and verse n sit at index n. Setting selbook fires its change handler,
    ''' which rebuilds SelChapter before the chapter index is applied.
    ''' </summary>
    Sub SetLookup(ByVal HolyBible As PMDBLib.BibleVerses)
        LookUp.SelectedIndex = 0
        selbook.SelectedItem = HolyBible.BookName
        SelChapter.SelectedIndex = HolyBible.Chapter
        selVerse.SelectedIndex = HolyBible.Verse
    End Sub

    ''' <summary>
    ''' Builds a BibleVerses from the current picker state. Chapter and Verse are taken from list
    ''' indexes, which works because of the placeholder at index 0. toVerse is the verse list's item
    ''' count, and that count includes the "Verse" placeholder.
    ''' </summary>
    Function GetLookup() As PMDBLib.BibleVerses
        GetLookup = New PMDBLib.BibleVerses

        GetLookup.Book = LookUp.SelectedIndex
        GetLookup.BookName = selbook.SelectedItem
        GetLookup.Chapter = SelChapter.SelectedIndex
        GetLookup.Verse = selVerse.SelectedIndex
        GetLookup.toVerse = selVerse.Items.Count

    End Function

    ''' <summary>
    ''' Picks a random book, then a random chapter, then a start verse, in two passes over the
    ''' table. Each pass counts consecutive numbers, so the counter ends one past the highest. For
    ''' example, a book with 3 chapters leaves vrs at 4, and getNum(4) returns 1 to 3.
    ''' </summary>
    Public Function randomVerse(ByVal count As Integer) As PMDBLib.BibleVerses

        pmProgressBar1.Value = 0
        pmProgressBar1.Visible = True

        randomVerse = New PMDBLib.BibleVerses

        randomVerse.Book = getNum(67)
        Dim vrs As Integer = 1
        For Each r As DataRow In kjvDS.Tables("BibleTable").Rows
            If CInt(r(0)) = randomVerse.Book Then
                If CInt(r(2)) = vrs Then
                    vrs = vrs + 1
                End If
                randomVerse.BookName = r(1)
            End If
            ' Both passes use the book number as a rough progress source. For book 66, the first
            ' pass sets 49 and the second sets 99.
            If pmProgressBar1.Value <> CInt((r(0) / 133) * 100) Then pmProgressBar1.Value = (r(0) / 133) * 100
        Next


        randomVerse.Chapter = getNum(vrs)
        vrs = 1

        For Each r As DataRow In kjvDS.Tables("BibleTable").Rows
            If r(0) = randomVerse.Book And r(2) = randomVerse.Chapter Then
                If CInt(r(3)) = vrs Then
                    vrs = vrs + 1
                End If
            End If
            If pmProgressBar1.Value <> CInt(((r(0) + 66) / 133) * 100) Then pmProgressBar1.Value = ((r(0) + 66) / 133) * 100
        Next


        ' Shrinks the range so the start verse leaves room for the span. For a 20-verse chapter
        ' with count 3, vrs goes from 21 to 19, Verse is 1 to 18, and toVerse is Verse plus 2, so
        ' the range holds count verses. vrs stays at least 2, so that getNum can return 1 for a
        ' chapter shorter than the span; getText only returns rows that exist.
        vrs = Math.Max(vrs - (count - 1), 2)

        randomVerse.Verse = getNum(vrs)
        randomVerse.toVerse = randomVerse.Verse + count - 1
        pmProgressBar1.Visible = False


    End Function
    ''' <summary>
    ''' Randomize reseeds from the system timer on every pass. Int(num * Rnd() + 1) gives 1 to num,
    ''' and the loop rejects num itself, so the result is 1 to num - 1. For example, getNum(67)
    ''' gives 1 to 66.
    ''' </summary>
    Public Function getNum(ByVal num As Integer) As Integer

        Do
            Randomize()
            getNum = Int(num * Rnd() + 1)

            If getNum > 0 And getNum < num Then Exit Do
        Loop

    End Function

    ''' <summary>
    ''' Rebuilds the chapter list for the chosen book. Column 2 is the chapter number, and each
    ''' chapter is added once by the same next-expected-number count. "Chapters" at index 0 keeps
    ''' chapter n at index n. Resetting to index 0 fires the chapter handler, which rebuilds the
    ''' verse list.
    ''' </summary>
    Private Sub selbook_SelectedIndexChanged(sender As Object, e As EventArgs) Handles selbook.SelectedIndexChanged
        Dim vrs As Integer = 1
        SelChapter.Items.Clear()
        SelChapter.Items.Add("Chapters")
        For Each r As DataRow In kjvDS.Tables("BibleTable").Rows
            If r(1) = selbook.SelectedItem Then
                If CInt(r(2)) = vrs Then
                    SelChapter.Items.Add(r(2))
                    vrs = vrs + 1
                End If
            End If
        Next
        SelChapter.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Column 3 is the verse number. Each verse of the chosen chapter is added once after the
    ''' "Verse" placeholder.
    ''' </summary>
    Private Sub SelChapter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SelChapter.SelectedIndexChanged
        Dim vrs As Integer = 1
        selVerse.Items.Clear()
        selVerse.Items.Add("Verse")
        For Each r As DataRow In kjvDS.Tables("BibleTable").Rows
            If r(1) = selbook.SelectedItem Then
                If r(2) = SelChapter.SelectedItem Then
                    If CInt(r(3)) = vrs Then
                        selVerse.Items.Add(r(3))
                        vrs = vrs + 1
                    End If
                End If
            End If
        Next
        ' Selects verse 1 when it exists. If the list holds only the placeholder, setting index 1
        ' throws and the catch falls back to index 0.
        Try
            selVerse.SelectedIndex = 1
        Catch ex As Exception
            selVerse.SelectedIndex = 0
        End Try
    End Sub

    ''' <summary>
    ''' Mode 1 shows the single verse picked in the lookup: toVerse is set equal to Verse, so
    ''' getText returns one verse. Mode 2 shows the vod range and swaps which toolbar and chapter
    ''' buttons are available.
    ''' </summary>
    Sub PMUserMode(ByVal mode As Integer)
        Select Case mode
            Case 1
                ToolStrip4.Visible = False
                ToolStrip3.Visible = True
                btnEditText.Enabled = False
                btnPrevChapter.Enabled = True
                btnNextChapter.Enabled = True
                btnViewChapter.Enabled = False
                RichTextBox2.Clear()
                RichTextBox2.SelectionFont = New System.Drawing.Font("Arial Black", 11, FontStyle.Regular)
                Dim bibleverse As PMDBLib.BibleVerses
                bibleverse = GetLookup()
                bibleverse.toVerse = bibleverse.Verse
                inx = bibleverse.Verse
                lblVerse.Text = bibleverse.BookName & ": " & bibleverse.Chapter & " v " & bibleverse.Verse
                RichTextBox2.SelectedText = getText(bibleverse)
            Case 2
                ToolStrip4.Visible = True
                ToolStrip3.Visible = False
                RichTextBox2.Clear()
                btnEditText.Enabled = True
                btnPrevChapter.Enabled = False
                btnNextChapter.Enabled = False
                btnViewChapter.Enabled = True
                lblShowverse.Text = vod.BookName & ": " & vod.Chapter & " v " & vod.Verse & " - " & vod.toVerse
                RichTextBox2.SelectionFont = New System.Drawing.Font("Arial Black", 11, FontStyle.Regular)
                RichTextBox2.SelectedText = getText(vod)
        End Select
    End Sub


    ''' <summary>
    ''' Saves the current picker state into myPM.Config, which is where the form load reads the
    ''' starting selection back from.
    ''' </summary>
    Sub SaveIndex()
        myPM.Config.SelectedBook = GetLookup()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If SelectedFavorite() = True Then
            PMUserMode(1)
            SaveIndex()
            Try
                bibleText(selVerse.SelectedItem)
            Catch ex As Exception
                MsgBox("Select the 'Book', 'Chapter' and 'Verse' to View" & vbNewLine & ex.Message)
            End Try

        End If


    End Sub

    ''' <summary>
    ''' Lists every verse of the selected chapter in RichTextBox1. The verse whose number equals
    ''' bbltxt is drawn dark red and also copied to RichTextBox2, and inx records it. All other
    ''' verses are drawn dark green. If no row matches, RichTextBox2 stays empty.
    ''' </summary>
    Sub bibleText(ByVal bbltxt As Integer)
        RichTextBox1.Clear()
        RichTextBox1.BackColor = Color.Yellow
        lblchapternav.Text = UCase(selbook.SelectedItem) & " Chapter " & CInt(SelChapter.SelectedItem) & " Verse 1 to " & selVerse.Items.Count - 1

        RichTextBox2.Clear()
        For Each r As DataRow In kjvDS.Tables("BibleTable").Rows

            If r(1) = selbook.SelectedItem And r(2) = SelChapter.SelectedItem Then

                If r(3) = bbltxt Then
                    RichTextBox1.SelectionFont = New System.Drawing.Font("Microsoft Sans Serif", 11, FontStyle.Regular)
                    RichTextBox1.SelectionColor = Color.DarkRed
                    RichTextBox1.SelectedText = CInt(r(3)) & ": " & r(4) & vbNewLine

                    lblVerse.Text = selbook.SelectedItem & " " & CInt(SelChapter.SelectedItem) & " V " & CInt(selVerse.SelectedItem)

                    RichTextBox2.SelectionFont = New System.Drawing.Font("Arial Black", 11, FontStyle.Regular)
                    RichTextBox2.SelectedText = CInt(r(3)) & ": " & r(4)
                    inx = selVerse.SelectedItem
                Else
                    RichTextBox1.SelectionFont = New System.Drawing.Font("Microsoft Sans Serif", 11, FontStyle.Regular)
                    RichTextBox1.SelectionColor = Color.DarkGreen
                    RichTextBox1.SelectedText = CInt(r(3)) & ": " & r(4) & vbNewLine

                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Draws the whole chapter matching HB's book name and chapter number in dark green, one
    ''' numbered verse per line. The heading takes its upper bound from HB.toVerse.
    ''' </summary>
    Sub ShowChapter(ByVal HB As PMDBLib.BibleVerses)
        RichTextBox1.Clear()

        RichTextBox1.BackColor = Color.Yellow
        RichTextBox1.SelectionFont = New System.Drawing.Font("Microsoft Sans Serif", 11, FontStyle.Regular)
        RichTextBox1.SelectionColor = Color.DarkGreen

        lblchapternav.Text = UCase(HB.BookName) & " Chapter " & HB.Chapter & " Verse 1 to " & HB.toVerse

        For Each r As DataRow In kjvDS.Tables("BibleTable").Rows
            If r(1) = HB.BookName And r(2) = HB.Chapter Then
                RichTextBox1.SelectedText = CInt(r(3)) & ": " & r(4) & vbNewLine
            End If
        Next
    End Sub

    ''' <summary>
    ''' The second SelectionFont overrides the first, so the verse range is inserted in Arial Black.
    ''' </summary>
    Sub SelectText(ByVal bkverse As PMDBLib.BibleVerses)
        RichTextBox1.Clear()
        RichTextBox1.BackColor = Color.Yellow
        btnPrevChapter.Enabled = False
        btnNextChapter.Enabled = False

        lblchapternav.Text = "Daily Scriptures: " & bkverse.BookName & " " & bkverse.Chapter & " V " & bkverse.Verse & " - " & bkverse.toVerse
        RichTextBox1.SelectionFont = New System.Drawing.Font("Microsoft Sans Serif", 11, FontStyle.Regular)
        RichTextBox1.SelectionColor = Color.DarkGreen

        RichTextBox1.SelectionFont = New System.Drawing.Font("Arial Black", 11, FontStyle.Regular)
        RichTextBox1.SelectedText = getText(bkverse) & vbNewLine
    End Sub

    ''' <summary>
    ''' Joins the text of verses Verse through toVerse, both inclusive, each indented by four spaces
    ''' and ending with a newline. For example, Verse 3 with toVerse 5 yields three lines. It
    ''' returns an empty string when nothing matches.
    ''' </summary>
    Function getText(ByVal HolyBible As PMDBLib.BibleVerses) As String
        Dim ReadVerses As String = ""

        For Each r As DataRow In kjvDS.Tables("BibleTable").Rows
            If r(1) = HolyBible.BookName And r(2) = HolyBible.Chapter Then
                If r(3) >= HolyBible.Verse And r(3) <= HolyBible.toVerse Then
                    ReadVerses = ReadVerses & "    " & r(4) & vbNewLine
                End If
            End If
        Next
        getText = ReadVerses

    End Function
End Class
