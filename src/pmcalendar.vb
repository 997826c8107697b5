Imports PrayerMachine.PMDBLib
Imports PrayerMachine.PrayerMachineLibrary

Public Class pmcalendar
    ''' <summary>
    ''' Each pmcalendar has its own PMConfig, and every field below reads its value from the
    ''' Calendar key once, at construction; after that, only PADStartChapter goes back to the store
    ''' when read.
    ''' </summary>
    Private pmkey As New PMConfig

    ''' <summary>
    ''' The Boolean setters write 1 or 0, and CBool turns 1 back into True and 0 or a missing value
    ''' into False.
    ''' </summary>
    Private c_Chapter As Boolean = CBool(pmkey.Calendar.GetValue("Chapter"))

    Private c_Verse As Boolean = CBool(pmkey.Calendar.GetValue("Verse"))

    Private c_Verses As Boolean = CBool(pmkey.Calendar.GetValue("Verses"))

    ''' <summary>
    ''' If the stored value is not numeric, CInt throws and building the whole pmcalendar fails; a
    ''' missing value becomes 0.
    ''' </summary>
    Private c_DailyChapterOption As Integer = CInt(pmkey.Calendar.GetValue("DailyChapterOption"))

    Private c_DailyVerseOption As Integer = CInt(pmkey.Calendar.GetValue("DailyVerseOption"))

    Private c_InSeries As Boolean = CBool(pmkey.Calendar.GetValue("InSeries"))

    Private c_DailyVerseInterval As Integer = CInt(pmkey.Calendar.GetValue("DailyVerseInterval"))

    Private c_DailyVerseUnit As String = CStr(pmkey.Calendar.GetValue("DailyVerseUnit"))

    Private c_DCshowtime As String = CStr(pmkey.Calendar.GetValue("DCshowtime"))

    Private c_DVshowtime As String = CStr(pmkey.Calendar.GetValue("DVshowtime"))

    ''' <summary>
    ''' Not filled at construction; the PADStartChapter getter loads its parts from the store on
    ''' each read.
    ''' </summary>
    Private c_PADStartChapter As New BibleVerses

    Private c_PADStartDate As Date = CDate(pmkey.Calendar.GetValue("PADStartDate"))

    Private c_SelWeekly As String = CStr(pmkey.Calendar.GetValue("SelWeekly"))

    Property Chapter As Boolean
        Get
            Return c_Chapter
        End Get
        Set(ByVal value As Boolean)
            c_Chapter = value
            ' The cached field is updated before the write, so the getter returns the new value
            ' even if SetValue throws.
            If c_Chapter = True Then pmkey.Calendar.SetValue("Chapter", 1) Else pmkey.Calendar.SetValue("Chapter", 0)
        End Set
    End Property

    Property Verse As Boolean
        Get
            Return c_Verse
        End Get
        Set(ByVal value As Boolean)
            c_Verse = value
            If c_Verse = True Then pmkey.Calendar.SetValue("Verse", 1) Else pmkey.Calendar.SetValue("Verse", 0)
        End Set
    End Property

    Property Verses As Boolean
        Get
            Return c_Verses
        End Get
        Set(ByVal value As Boolean)
            c_Verses = value
            If c_Verses = True Then pmkey.Calendar.SetValue("Verses", 1) Else pmkey.Calendar.SetValue("Verses", 0)
        End Set
    End Property

    Property DailyChapterOption As Integer
        Get
            Return c_DailyChapterOption
        End Get
        Set(ByVal value As Integer)
            c_DailyChapterOption = value
            ' Each setter writes through to the store at once, so there is no separate save step
            ' for these settings.
            pmkey.Calendar.SetValue("DailyChapterOption", c_DailyChapterOption)
        End Set
    End Property

    Property DailyVerseOption As Integer
        Get
            Return c_DailyVerseOption
        End Get
        Set(ByVal value As Integer)
            c_DailyVerseOption = value
            pmkey.Calendar.SetValue("DailyVerseOption", c_DailyVerseOption)
        End Set
    End Property

    Property InSeries As Boolean
        Get
            Return c_InSeries
        End Get
        Set(ByVal value As Boolean)
            c_InSeries = value
            If c_InSeries = True Then pmkey.Calendar.SetValue("InSeries", 1) Else pmkey.Calendar.SetValue("InSeries", 0)
        End Set
    End Property

    Property DailyVerseInterval As Integer
        Get
            Return c_DailyVerseInterval
        End Get
        Set(ByVal value As Integer)
            c_DailyVerseInterval = value
            pmkey.Calendar.SetValue("DailyVerseInterval", c_DailyVerseInterval)
        End Set
    End Property

    Property DailyVerseUnit As String
        Get
            Return c_DailyVerseUnit
        End Get
        Set(ByVal value As String)
            c_DailyVerseUnit = value
            pmkey.Calendar.SetValue("DailyVerseUnit", c_DailyVerseUnit)
        End Set
    End Property


    Property DCshowtime As String
        Get
            Return c_DCshowtime
        End Get
        Set(ByVal value As String)
            c_DCshowtime = value
            pmkey.Calendar.SetValue("DCshowtime", c_DCshowtime)
        End Set
    End Property

    Property DVshowtime As String
        Get
            Return c_DVshowtime
        End Get
        Set(ByVal value As String)
            c_DVshowtime = value
            pmkey.Calendar.SetValue("DVshowtime", c_DVshowtime)
        End Set
    End Property

    Property PADStartChapter As BibleVerses
        Get
            ' Unlike the other properties, this getter re-reads the store every time, so a value
            ' written through another instance is picked up here.
            If pmkey.Calendar.GetValue("PADStartChapter") IsNot Nothing Then
                ' The stored form is Book-BookName-Chapter-Verse-toVerse; for example,
                ' 43-John-3-16-17 splits into five parts, giving Book 43, BookName John, Chapter
                ' 3, Verse 16 and toVerse 17.
                Dim sc As String() = Split(CStr(pmkey.Calendar.GetValue("PADStartChapter")), "-")
                ' A non-numeric part, or fewer than five parts, makes this getter throw, because
                ' nothing here catches it.
                c_PADStartChapter.Book = CInt(sc(0))
                c_PADStartChapter.BookName = sc(1)
                c_PADStartChapter.Chapter = CInt(sc(2))
                c_PADStartChapter.Verse = CInt(sc(3))
                c_PADStartChapter.toVerse = CInt(sc(4))
            End If
            ' When nothing is stored, the value last set is returned, or the BibleVerses made at
            ' construction if none was set.
            Return c_PADStartChapter
        End Get
        Set(ByVal value As BibleVerses)
            c_PADStartChapter = value
            ' Joins the five parts in the same order that the getter splits them, so a value
            ' written here reads back field by field.
            pmkey.Calendar.SetValue("PADStartChapter", c_PADStartChapter.Book & "-" & c_PADStartChapter.BookName & "-" & c_PADStartChapter.Chapter & "-" & c_PADStartChapter.Verse & "-" & c_PADStartChapter.toVerse)
        End Set
    End Property

    Property PADStartDate As Date
        Get
            Return c_PADStartDate
        End Get
        Set(ByVal value As Date)
            c_PADStartDate = value
            pmkey.Calendar.SetValue("PADStartDate", c_PADStartDate)
        End Set
    End Property

    Property SelWeekly As String
        Get
            Return c_SelWeekly
        End Get
        Set(ByVal value As String)
            c_SelWeekly = value
            pmkey.Calendar.SetValue("SelWeekly", c_SelWeekly)
        End Set
    End Property


End Class
