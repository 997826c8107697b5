Imports System.Globalization
Imports PrayerMachine.PMDBLib
Imports System.Data.SqlClient

''' <summary>
''' pmsetup writes the first-run defaults through the shared PM settings object and the PMSound
''' object, both created with the instance.
''' </summary>
Public Class pmsetup
    Dim mp As New PM
    Dim sound As New PMSound

    ''' <summary>
    ''' FirstRun records the install and registration values first, then the calendar, general and
    ''' search defaults, and finally the sound defaults with sound turned on.
    ''' </summary>
    Public Sub FirstRun()
        mp.Installed.Thanks = 0
        mp.Installed.iDate = Today
        mp.Registration.Name = "Unregistered"
        mp.Registration.Company = ""
        loadCalendar()
        loadConfig()
        loadSearch()
        sound.LoadSoundDefault()
        sound.IsOn = True
    End Sub

    ''' <summary>
    ''' Besides the search flags, this also resets the selected favorites category to its first
    ''' entry.
    ''' </summary>
    Public Sub loadSearch()
        mp.Favorite.SelMyFavs = 0
        mp.Search.MatchCase = False
        mp.Search.MatchPhrase = False
        mp.Search.MatchWord = True
        mp.Search.SearchCategory = 0
    End Sub

    Public Sub loadConfig()
        mp.Config.AutoRunCad = True
        mp.Config.AutoRunDailyVerses = True
        mp.Config.AutoStartCAD = True
        mp.Config.AutoStartPM = False
        Dim sb As New BibleVerses
        sb.Book = 0
        sb.BookName = "Genesis"
        sb.Chapter = 11
        sb.Verse = 12
        sb.toVerse = 15
        mp.Config.SelectedBook = sb
        mp.Config.StartUpTab = 0
    End Sub

    ' Load Calendar Registry
    Public Sub loadCalendar()
        mp.Calendar.Chapter = True
        mp.Calendar.DailyChapterOption = 0
        mp.Calendar.DailyVerseInterval = 30
        mp.Calendar.DailyVerseOption = 2
        mp.Calendar.DailyVerseUnit = "Minutes"
        ' Both show times default to the clock time at the moment the first run happens.
        mp.Calendar.DCshowtime = TimeOfDay
        mp.Calendar.DVshowtime = TimeOfDay
        mp.Calendar.InSeries = True
        Dim sc As New BibleVerses
        sc.Book = 19
        sc.BookName = "Psalms"
        sc.Chapter = 68
        sc.Verse = 4
        sc.toVerse = 32
        mp.Calendar.PADStartChapter = sc
        mp.Calendar.PADStartDate = Today
        ' Stores a full, not abbreviated, weekday name as text, derived from today's weekday
        ' number, which counts from Sunday.
        mp.Calendar.SelWeekly = WeekdayName(Weekday(Today), False, FirstDayOfWeek.Sunday)
        mp.Calendar.Verse = True
        mp.Calendar.Verses = True
    End Sub

End Class
