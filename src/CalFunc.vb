Imports System.IO
Imports System.IO.File
Imports PrayerMachine.PrayerMachineLibrary
Imports PrayerMachine.PMDBLib
Imports System.Xml.Serialization
Public Class CalFunc
    Dim kjvDS As New KJVDataSet
    Dim kjvdb As New PMDBLib.kjvdbclass
    Dim hbtable As Object
    Const FILE_NAME As String = "MyFile.txt"

    ''' <summary>
    ''' The dataset is handed to kjvdb.smDataAdapter here, before BibleContent reads its BibleTable;
    ''' hbtable is taken from PrayerMachine.pmCont at the same time.
    ''' </summary>
    Sub New()
        kjvdb.smDataAdapter(kjvDS)
        hbtable = PrayerMachine.pmCont
    End Sub

    ' Returns the Daily Chapter sequenced for a specific date
    Function GetCAD(ByVal sdate As Date)
        Dim cad As New ChapterADay

        ' Begin the listing for the day number
        Dim calday = (DateDiff(DateInterval.Day, cad.StartDate, sdate)) + 1
        PrayerMachine.cadlist.Items.Clear()
        PrayerMachine.cadlist.Items.Add("Daily Chapter Listing. Started " & cad.StartDate & " from " & cad.Start.BookName & " " & cad.Start.Chapter)
        ' Cycle through the list of items
        Dim day As Long
        PrayerMachine.CalListMode = "srlchapter"

        ' hbtable is read with the book number as column, row 0 as the last chapter of that book
        ' and row 1 as its name. The walk goes from the start book and chapter to the last book.
        For i = cad.Start.Book To UBound(hbtable, 2)
            Dim cnt = 1
            ' Only the start book begins part-way through. With a start at chapter 5, day 1 is
            ' chapter 5 and day 3 is chapter 7, if the book has that many chapters.
            If i = cad.Start.Book Then cnt = cad.Start.Chapter

            For bc = cnt To hbtable(0, i)
                day += 1
                Dim bnc As String = hbtable(1, i) & " - " & bc
                ' Day #1 is StartDate itself, the day GetDailyChapter gives that chapter for.
                Dim listitem = String.Format("Day #{0} = {1} : {2}", day, FormatDateTime(DateAdd(DateInterval.Day, day - 1, cad.StartDate), DateFormat.ShortDate), bnc)
                PrayerMachine.cadlist.Items.Add(listitem)
                ' The listing stops at the requested day and returns that entry's text.
                If day = calday Then Return listitem
            Next
        Next
        ' If the date falls after the last chapter, the total day count is returned instead of a
        ' listing string.
        Return day

    End Function

    ' Returns the Daily Chapter in a Random sequence for a specific date
    Function GetRanCAD(ByVal filename As String, ByVal sdate As Date)
        PrayerMachine.calProgress.Visible = True
        Dim cad As New ChapterADay
        ' Begin the listing for the day number
        Dim calday As Long = (DateDiff(DateInterval.Day, cad.StartDate, sdate)) + 1
        ' Column 0 stays empty so that column n holds day n. Days are the second dimension because
        ' ReDim Preserve can only grow the last one.
        Dim genday(4, 0) As Object

        ' One random entry is made for every day from the start up to the requested date. A date
        ' before the start gives no entries, and an empty file is written.
        For ln = 1 To calday
            ' Start Creating Random Daily Chapters
            Dim xcad As BibleVerses = PrayerMachine.randomVerse(1)

            ' set up for communication with writetofile
            ReDim Preserve genday(4, ln)
            genday(0, ln) = xcad.Book
            genday(1, ln) = xcad.BookName
            genday(2, ln) = xcad.Chapter
            genday(3, ln) = xcad.Verse
            genday(4, ln) = xcad.toVerse
            ' This gives a percentage of days done. For example, day 73 of 365 sets the bar to 20.
            PrayerMachine.calProgress.Value = (ln / calday) * 100
        Next
        WriteToFile(filename, genday)
        PrayerMachine.calProgress.Visible = False
        Return genday
    End Function

    Function loadRanDailyChapter()
        Return ReadTextFile("RanCAD.txt")
    End Function

    Function loadRanDailyVerse()
        Return ReadTextFile("RanVOD.txt")
    End Function

    ' Returns the day number for a specific date
    Function DayNum(ByVal sdate As Date) As Long
        Dim cad As New ChapterADay
        Return DateDiff(DateInterval.Day, cad.StartDate, sdate) + 1
    End Function

    Public Shared Sub WriteToFile(ByVal filename As String, ByVal txt As Object)
        Using outputFile As New StreamWriter(filename)
            ' Column 0 is skipped. Each line reads "n-book-name-chapter-verse-toverse". No field
            ' may contain a hyphen, because ReadTextFile splits on it.
            For i = 1 To UBound(txt, 2)
                Dim item As String = i & "-" & txt(0, i) & "-" & txt(1, i) & "-" & txt(2, i) & "-" & txt(3, i) & "-" & txt(4, i)
                outputFile.WriteLine(item)
            Next
            outputFile.Close()
        End Using
    End Sub

    Public Shared Sub WriteToNewFile(ByVal filename As String, ByVal txt As Object)
        ' An existing file is left untouched; only a console message is written.
        If File.Exists(filename) Then
            Console.WriteLine("{0} already exists.", filename)
        Else
            Using sw As StreamWriter = File.CreateText(filename)
                sw.WriteLine(txt)
                sw.Close()
            End Using
        End If
    End Sub

    Public Shared Function ReadTextFile(ByVal filename As String)
        Dim indx As Integer
        Dim genday(4, 0) As Object
        indx = 0
        Try
            ' Read the contents of the file (Use...End Using the file is automatically closed) 
            Using inputFile As New StreamReader(filename)
                Dim line As String
                Do
                    indx += 1
                    ReDim Preserve genday(4, indx)
                    line = inputFile.ReadLine

                    If line Is Nothing Then Exit Do
                    ' parts(0) is the day number written by WriteToFile and is dropped, so the
                    ' column index alone gives the day.
                    Dim parts() As String = Split(line, "-")
                    genday(0, indx) = parts(1)
                    genday(1, indx) = parts(2)
                    genday(2, indx) = parts(3)
                    genday(3, indx) = parts(4)
                    genday(4, indx) = parts(5)

                Loop While Not line Is Nothing
                ' The column made for the read that found the end holds no day.
                ReDim Preserve genday(4, indx - 1)
            End Using
        Catch ex As Exception
            ' When a read fails, the message is shown and the columns filled so far are still
            ' returned.
            MsgBox("The file could not be read:" & vbCrLf & ex.Message)
        End Try
        Return genday
    End Function

    ' Returns the Daily Chapter using the random list sequence for a specific date
    ' Receives a two Dimensional Array 5,365 containing book, book name, chapter, verse, toverse from the text file
    Sub listRanDailyChapter(ByVal sdate As Date, rdc As Object)
        Dim cad As New ChapterADay

        ' Begin the listing for the day number
        Dim randay = DateDiff(DateInterval.Day, cad.StartDate, sdate) + 1
        PrayerMachine.cadlist.Items.Clear()
        PrayerMachine.cadlist.Items.Add("Daily Chapter/Verse Listing. Started " & cad.StartDate)

        ' Cycle through the list of items
        Dim day As Integer = 1

        ' The listing stops at the day for sdate. If that day lies past the end of rdc, every row
        ' is listed.
        For day = 1 To UBound(rdc, 2)
            Dim bcv As String = rdc(1, day) & " - " & rdc(2, day) & " - " & rdc(3, day)
            Dim listitem = String.Format("Day #{0} = {1} : {2}", day, FormatDateTime(DateAdd(DateInterval.Day, day - 1, cad.StartDate), DateFormat.ShortDate), bcv)
            PrayerMachine.cadlist.Items.Add(listitem)
            If randay = day Then Exit Sub
        Next

    End Sub

    Function getRanDailyChapter(ByVal sdate As Date, rdc As Object) As BibleVerses
        Dim cad As New ChapterADay
        ' randay indexes the loaded columns directly. A date before the start gives zero or less,
        ' which is out of range and is caught below.
        Dim randay As Long = DateDiff(DateInterval.Day, cad.StartDate, sdate) + 1
        Dim rs As New BibleVerses

        Try
            With rs
                .Book = rdc(0, randay)
                .BookName = rdc(1, randay)
                .Chapter = rdc(2, randay)
                .Verse = rdc(3, randay)
                .toVerse = rdc(4, randay)
            End With
        Catch ex As Exception
            MsgBox("Cannot Select Backward days" & vbCrLf & ex.Message)
        End Try
        ' After a caught error, the returned object keeps its default values.
        Return rs

    End Function

    Function getRanDailyVerse(ByVal sdate As Date, rdc As Object) As BibleVerses
        Dim rs As New BibleVerses
        Dim cad As New ChapterADay
        Dim randay As Long = DateDiff(DateInterval.Day, cad.StartDate, sdate) + 1

        Try
            ' Set up for the Daily Verse 
            PrayerMachine.btnGoVerse.Text = rdc(1, randay) & " " & rdc(2, randay) & "v" & rdc(3, randay) & "-" & rdc(4, randay)
            With rs
                .Book = rdc(0, randay)
                .BookName = rdc(1, randay)
                .Chapter = rdc(2, randay)
                .Verse = rdc(3, randay)
                .toVerse = rdc(4, randay)
            End With
        Catch ex As Exception
            MsgBox("Cannot Select Backward days" & vbCrLf & ex.Message)
        End Try
        Return rs

    End Function

    Function GetDailyChapter(ByVal sdate As Date) As BibleVerses
        Dim cad As New ChapterADay

        ' Begin the listing for the day number
        Dim calday = (DateDiff(DateInterval.Day, cad.StartDate, sdate)) + 1
        Dim rs As New BibleVerses

        ' The table is read again from pmCont here, so a table replaced after construction is
        ' still used.
        hbtable = PrayerMachine.pmCont
        ' Cycle through the list of items
        Dim day As Long

        ' This is the same walk as GetCAD, but it builds no listing. Book is never set, and Verse
        ' and toVerse are always 1.
        For i = cad.Start.Book To UBound(hbtable, 2)
            Dim cnt = 1
            If i = cad.Start.Book Then cnt = cad.Start.Chapter

            For bc = cnt To hbtable(0, i)
                day += 1
                If day = calday Then
                    With rs
                        .BookName = hbtable(1, i)
                        .Chapter = bc
                        .Verse = 1
                        .toVerse = 1
                    End With
                    Return rs

                End If

            Next
        Next
        ' For a date outside the range of the walk, an empty BibleVerses is returned.
        Return rs
    End Function

    Function BibleContent()
        PrayerMachine.pmProgressBar1.Value = 0
        PrayerMachine.pmProgressBar1.Visible = True
        ' Create space for the required array elements
        Dim bc(1, 66) As Object
        ' Books are numbered 1 to 66. Column 0 of bc stays unused.
        For i = 1 To 66
            Dim c = 1
            For Each row As DataRow In kjvDS.Tables("BibleTable").Rows
                If row.Item(0) = i Then ' Find the book
                    ' Chapters are counted only while they appear in order 1, 2, 3… for the book.
                    ' bc(0, i) ends as the highest such chapter, and bc(1, i) ends as the name
                    ' from that row.
                    If CInt(row.Item(2)) = c Then
                        bc(0, i) = c
                        bc(1, i) = row.Item(1)
                        c += 1
                    End If
                End If

                ' The scan leaves the table at the first row of a later book, so rows must be
                ' grouped in ascending book order.
                If row.Item(0) > i Then Exit For
            Next
            ' For example, after book 33 the bar shows 50.
            PrayerMachine.pmProgressBar1.Value = (i / 66) * 100
        Next
        PrayerMachine.pmProgressBar1.Visible = False
        Return bc

    End Function

    Function ChapterContent(ByVal bk As Integer)
        ' Create space for the required array elements
        Dim bc(66, 1) As Object
        Dim c = 1
        For Each row As DataRow In kjvDS.Tables("BibleTable").Rows
            If row.Item(0) > c Then Exit For
            If row.Item(0) = bk Then ' Find the book
                If row.Item(2) = bc(bk, 0) Then
                    If CInt(row.Item(3)) = c Then
                        bc(bk, 1) = c
                        c += 1
                    End If
                End If
            End If
        Next
    End Function


End Class
