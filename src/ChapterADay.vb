Public Class ChapterADay

    Dim c_startdate As Date
    Dim c_startchapter As New PMDBLib.BibleVerses
    Dim c_read As Date

    Public Sub New()
        Dim cnf As New PrayerMachineLibrary.PMConfig

        ' A missing start date is replaced by today and saved. Later instances then read the same
        ' start instead of today's date.
        If cnf.Calendar.GetValue("PADStartDate") IsNot Nothing Then
            c_startdate = cnf.Calendar.GetValue("PADStartDate")
        Else
            c_startdate = Today
            cnf.Calendar.SetValue("PADStartDate", c_startdate)
        End If

        If cnf.Calendar.GetValue("PADStartChapter") IsNot Nothing Then
            ' The stored value must hold five hyphen-separated fields: book, name, chapter, verse
            ' and toverse. A name containing a hyphen would shift the fields.
            Dim parts() As String = Split(cnf.Calendar.GetValue("PADStartChapter"), "-")
            c_startchapter.Book = parts(0)
            c_startchapter.BookName = parts(1)
            c_startchapter.Chapter = parts(2)
            c_startchapter.Verse = parts(3)
            c_startchapter.toVerse = parts(4)
        End If

        ' Without a stored value, Read keeps the default Date.
        If cnf.Calendar.GetValue("PADRead") IsNot Nothing Then
            c_read = cnf.Calendar.GetValue("PADRead")
        End If
    End Sub
    Property StartDate() As Date
        Get
            Return c_startdate
        End Get
        Set(ByVal date_value As Date)
            ' The setters only change this instance; nothing here writes back to the
            ' configuration.
            c_startdate = date_value
        End Set
    End Property

    Property Start() As PMDBLib.BibleVerses
        Get
            Return c_startchapter
        End Get
        Set(ByVal bv_values As PMDBLib.BibleVerses)
            c_startchapter = bv_values
        End Set
    End Property

    Property Read() As Date
        Get
            Return c_read
        End Get
        Set(ByVal date_value As Date)
            c_read = date_value
        End Set
    End Property

End Class
