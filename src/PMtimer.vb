Imports System.Timers
''' <summary>
''' Pop-up form that shows a Bible passage from the whole table in kjvDS, lets the reader step
''' through the verses, and closes itself after ShowTime's interval unless the toolbar is clicked.
''' MyScripture holds the passage that the title, the label and the page all read.
''' </summary>
Public Class PMtimer
    ''' <summary>
    ''' Replaced in New by the filled set from kjvdb. Table "BibleTable" is read as columns 0 book
    ''' number, 1 book name, 2 chapter, 3 verse and 4 text.
    ''' </summary>
    Dim kjvDS As New KJVDataSet
    Dim kjvdb As New PMDBLib.kjvdbclass
    Dim MyScripture As PMDBLib.BibleVerses

    ''' <summary>
    ''' Either "vod" or "cad". It decides how many verses getText returns and the sizes cadHTML
    ''' uses.
    ''' </summary>
    Dim task As String
    Dim MaxChapter As Integer
    Dim MaxVerse As Integer
    ''' <summary>
    ''' Seconds left before the form closes, shown in the title. Load sets it and Timer1_Tick counts
    ''' it down.
    ''' </summary>
    Dim cntdwn As Integer
    Public Sub New(ByVal cmnd As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        task = cmnd

        ' The data must be loaded before the Select, because randomVerse, CountChapters and
        ' CountVerses all scan kjvDS.
        kjvDS = kjvdb.smDataAdapter(kjvDS)

        ' The lines after the Select read MyScripture, so one of the two cases must have set it.
        Select Case cmnd
            Case "vod"
                MyScripture = Me.randomVerse(1)
            Case "cad"
                Dim cal As New CalFunc
                If PrayerMachine.InSeriesToolStripMenuItem.Checked Then
                    MyScripture = cal.GetDailyChapter(Today)
                Else
                    MyScripture = cal.getRanDailyChapter(Today, cal.loadRanDailyChapter)
                End If
                Me.Width = 515
                Me.Height = 400
                ' Starts the chapter at verse 1. With toVerse set to the chapter's verse count
                ' below, getText shows the whole chapter.
                MyScripture.Verse = 1
        End Select


        MaxChapter = CountChapters(MyScripture.BookName)
        MaxVerse = CountVerses(MyScripture.BookName, MyScripture.Chapter)
        ' For "vod" this replaces randomVerse's Verse + count, so Next can step to the chapter's
        ' last verse. In a 31-verse chapter the label reads "Verse 5 of 31".
        MyScripture.toVerse = MaxVerse

        Me.Text = "PM Daily Scriptures - " & MyScripture.BookName & " " & MyScripture.Chapter & "v" & MyScripture.Verse

    End Sub

    Private Sub PMtimer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ShowTime.Stop()
        NotifyIcon1.Dispose()
    End Sub

    Private Sub PMtimer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' x holds the left edge and y the top, so the form sits in the bottom-right corner of the
        ' working area. For a 1920x1040 area and a 415x164 form that is (1505, 876).
        Dim x As Integer = My.Computer.Screen.WorkingArea.Width - Me.Width

        Dim y As Integer = My.Computer.Screen.WorkingArea.Height - Me.Height
        Me.Location = New Point(x, y)

        VerseCon()
        Timer1.Interval = 1000
        Timer1.Enabled = True
        ' 30000 / 1000 gives a 30-second countdown, matching ShowTime's single tick.
        cntdwn = ShowTime.Interval / 1000
        ShowTime.Start()
    End Sub
    Sub VerseCon()
        lblNavigate.Text = "Verse " & MyScripture.Verse & " of " & MyScripture.toVerse
        ' Setting DocumentText re-renders the whole page, so every verse change rebuilds the HTML.
        WebBrowser1.DocumentText = cadHTML()

    End Sub
    ''' <summary>
    ''' Updates the clock every second. Once a toolbar click stops ShowTime, the countdown halts and
    ''' the title keeps its last text.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = Now.ToLongDateString & " " & Now.ToLongTimeString
        Dim cntdwnText As String = String.Empty
        If ShowTime.Enabled Then
            ' Decrementing before display means the first tick already shows 29.
            cntdwn -= 1
            cntdwnText = " | Closing in " & cntdwn & " secs"
            Me.Text = "PM Daily Scriptures - " & MyScripture.BookName & " " & MyScripture.Chapter & "v" & MyScripture.Verse & cntdwnText
        End If
    End Sub

    ''' <summary>
    ''' Scans every row for the passage's book (by number or name) and chapter, then keeps verses
    ''' from Verse to vsRange. In "vod" mode the range is the single current verse. In "cad" mode it
    ''' runs from the current verse to toVerse, so at verse 3 of 31 it returns 29 lines of "n -
    ''' text&lt;br /&gt;". It returns "" when no row matches.
    ''' </summary>
    Function getText(ByVal HolyBible As PMDBLib.BibleVerses) As String
        Dim sText As String = ""
        For Each row As DataRow In kjvDS.Tables("BibleTable").Rows
            If (row(0) = HolyBible.Book Or row(1) = HolyBible.BookName) And row(2) = HolyBible.Chapter Then
                Dim vsRange As Integer = HolyBible.Verse
                If task = "cad" Then
                    vsRange = HolyBible.toVerse
                End If
                If row(3) >= HolyBible.Verse And row(3) <= vsRange Then
                    sText = sText & row(3) & " - " & row(4) & "<br />"
                End If
            End If
        Next

        Return sText
    End Function
    Function cadHTML() As String
        Dim myHTML As String
        Dim Wvbox As String = "100%"
        Dim Wvers As String = "100%"
        Dim vbox As String = "100"
        ' Chapter mode uses fixed pixel widths and a 300px-high scroll box to fit the larger
        ' 515x400 window set in New.
        If task = "cad" Then
            Wvbox = "488px"
            Wvers = "500px"
            vbox = "300"
        End If

        myHTML = "<html><head><title>Chapter A Day</title>"

        myHTML = myHTML & ""
        myHTML = myHTML & "<style type='text/css'>"
        myHTML = myHTML & "body{margin: 1px;}"
        myHTML = myHTML & ".versbox {width: " & Wvers & ";height: 117px;}"
        myHTML = myHTML & ".style5 {width: 126px; font-size: x-small; font-family: Verdana; }"
        myHTML = myHTML & ".btnstyle{font-family: 'Arial Black'; font-size: x-small; background-color: #FF3300; color: #FFFF00; height: 20px;}"
        myHTML = myHTML & ".style8 {width: 388px; color: #FFFF66;}"
        myHTML = myHTML & ".vbox {overflow: auto; width: " & Wvbox & "; height: " & vbox & "px; font-family: Andalus;}"

        myHTML = myHTML & "</style>"

        myHTML = myHTML & "</head>"
        myHTML = myHTML & "<body>"
        myHTML = myHTML & "<table bgcolor='#FF3300' class='versbox'>"
        myHTML = myHTML & "<tr>"
        myHTML = myHTML & "<td valign='top'>"
        myHTML = myHTML & "<table width='100%'>"
        myHTML = myHTML & "<tr>"
        myHTML = myHTML & "<td bgcolor='#009933' class='style8'>"
        myHTML = myHTML & "Daily Scripture: - " & MyScripture.BookName & " " & MyScripture.Chapter & " " & MyScripture.Verse
        myHTML = myHTML & "</td>"
        myHTML = myHTML & "</tr>"
        myHTML = myHTML & "<tr>"
        myHTML = myHTML & "<td width='100%' valign='top' bgcolor='#CCFFCC'>"
        myHTML = myHTML & "<div><p class='vbox'>" & getText(MyScripture) & "</p></div>"
        myHTML = myHTML & "</td>"
        myHTML = myHTML & "</tr>"
        myHTML = myHTML & "<tr>"
        myHTML = myHTML & "<td bgcolor='#CCCC00' width='388'>"

        myHTML = myHTML & "</td>"
        myHTML = myHTML & "</tr>"
        myHTML = myHTML & "</table></td>"
        myHTML = myHTML & "</tr>"
        myHTML = myHTML & "</table>"


        myHTML = myHTML & "</body></html>"

        Return myHTML
    End Function
    ''' <summary>
    ''' Picks a random book, then a random chapter, then a random verse. The chapter and verse
    ''' counts come from the same counting loop used by CountChapters.
    ''' </summary>
    Function randomVerse(ByVal count As Integer) As PMDBLib.BibleVerses
        Dim rBibleVerse As New PMDBLib.BibleVerses
        ' getNum(67) returns a value from 1 to 66.
        rBibleVerse.Book = getNum(67)
        Dim countr As Integer = 1
        For Each row As DataRow In kjvDS.Tables("BibleTable").Rows
            If CInt(row(0)) = rBibleVerse.Book Then
                ' The counter advances only when a row's chapter equals it, so rows must come in
                ' chapter order. Chapters 1,1,2,2,3 take countr from 1 to 4, which is the chapter
                ' count plus one.
                If CInt(row(2)) = countr Then
                    countr += 1
                End If
                ' The book name comes from the last matching row.
                rBibleVerse.BookName = row(1)
            End If
        Next
        rBibleVerse.Chapter = getNum(countr)
        countr = 1
        For Each row As DataRow In kjvDS.Tables("BibleTable").Rows
            If row(0) = rBibleVerse.Book And row(2) = rBibleVerse.Chapter Then
                If CInt(row(3)) = countr Then
                    countr += 1
                End If
            End If
        Next

        ' With count = 1 nothing is subtracted.
        countr = countr - (count - 1)
        rBibleVerse.Verse = getNum(countr)
        rBibleVerse.toVerse = rBibleVerse.Verse + count
        Return rBibleVerse
    End Function
    ''' <summary>
    ''' Int(num * Rnd()) + 1 lies in 1..num, and the loop throws away num, so the result is always
    ''' from 1 to num - 1. For num = 4 that gives 1, 2 or 3.
    ''' </summary>
    Function getNum(ByVal num As Integer) As Integer
        Dim r As Integer = 0
        Do
            ' Generate random value between 1 and num.
            Randomize()
            r = CInt(Int((num * Rnd()) + 1))
            ' Quit the loop once the number is found.
            If (r > 0 And r < num) Then Exit Do
        Loop
        Return r
    End Function
    ''' <summary>
    ''' Counts the named book's chapters with the ordered-row counter and returns the count. Rows
    ''' for chapters 1..50 end at 51, so it returns 50.
    ''' </summary>
    Function CountChapters(ByVal book As String) As Integer
        Dim countr As Integer = 1
        For Each row As DataRow In kjvDS.Tables("BibleTable").Rows
            If row(1) = book Then
                If CInt(row(2)) = countr Then
                    countr += 1
                End If
            End If
        Next
        Return countr - 1
    End Function

    ''' <summary>
    ''' Counts the verses in one chapter of the named book the same way.
    ''' </summary>
    Function CountVerses(ByVal book As String, ByVal chapter As Integer) As Integer
        Dim countr As Integer = 1
        For Each row As DataRow In kjvDS.Tables("BibleTable").Rows
            If row(1) = book Then
                If row(2) = chapter Then
                    If CInt(row(3)) = countr Then
                        countr += 1
                    End If
                End If
            End If
        Next
        Return countr - 1
    End Function

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Next stops at toVerse and Previous stops at 1, so the verse always stays inside the
        ' chapter.
        If MyScripture.Verse < MyScripture.toVerse Then
            MyScripture.Verse += 1

            VerseCon()
        End If
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        If MyScripture.Verse > 1 Then
            MyScripture.Verse -= 1
            VerseCon()
        End If
    End Sub
    ''' <summary>
    ''' Only sets the tray balloon's title, text and icon. Showing it takes a separate call.
    ''' </summary>
    Private Sub SetBalloonTip(ByVal bTitle As String, ByVal bText As String)
        NotifyIcon1.BalloonTipTitle = bTitle
        NotifyIcon1.BalloonTipText = bText
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Drives the main form's default instance: it switches the mode, fills the book, chapter and
    ''' verse selectors from MyScripture, then loads the text. If loading fails, a message box asks
    ''' the reader to pick the passage by hand.
    ''' </summary>
    Sub OpenPM()
        PrayerMachine.PMUserMode(1)

        PrayerMachine.LookUp.SelectedIndex = 0
        PrayerMachine.selbook.SelectedItem = MyScripture.BookName
        PrayerMachine.SelChapter.SelectedIndex = MyScripture.Chapter
        PrayerMachine.selVerse.SelectedIndex = MyScripture.Verse
        Try
            PrayerMachine.bibleText(MyScripture.Verse)
        Catch ex As Exception
            MsgBox("Select the 'Book', 'Chapter' and 'Verse' to View" & vbCrLf & ex.Message)

        End Try

        PrayerMachine.Show()
    End Sub
    Private Sub ViewMoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewMoreToolStripMenuItem.Click
        Me.Show()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        OpenPM()
    End Sub

    ''' <summary>
    ''' SelectedText inserts at the pad's caret, so the passage goes in first and its reference
    ''' follows on the same insertion point. The text keeps the "&lt;br /&gt;" separators getText
    ''' builds for HTML.
    ''' </summary>
    Private Sub btnPMPad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPMPad.Click
        PrayerMachine.pmbox.PMTextPad.SelectedText = getText(MyScripture)
        PrayerMachine.pmbox.PMTextPad.SelectedText = "(" & MyScripture.BookName & " " & MyScripture.Chapter & " " & MyScripture.Verse & ")" & vbCrLf
        PrayerMachine.pmbox.Show()
    End Sub

    Private Sub btnFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFavorites.Click
        PrayerMachine.AddThisVerse(MyScripture)
        PrayerMachine.Show()
    End Sub

    ''' <summary>
    ''' Stopping first makes this a one-shot close.
    ''' </summary>
    Private Sub ShowTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTime.Tick
        ShowTime.Stop()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any click on the toolbar stops ShowTime, which cancels the auto-close and freezes the
    ''' countdown.
    ''' </summary>
    Private Sub ToolStrip1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip1.Click
        ShowTime.Stop()

    End Sub
End Class
