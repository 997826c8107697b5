Imports PrayerMachine.PrayerMachineLibrary
Imports PrayerMachine.PMDBLib

Public Class config


    ''' <summary>
    ''' Each config object reads its values from the Config key once, at construction; only
    ''' SelectedBook goes back to the store on every read.
    ''' </summary>
    Private pmkey As New PMConfig
    Private c_AutoRunCad As Boolean = CBool(pmkey.Config.GetValue("AutoRunCad"))

    Private c_AutoRunDailyVerses As Boolean = CBool(pmkey.Config.GetValue("AutoRunDailyVerses"))

    Private c_AutoStartCAD As Boolean = CBool(pmkey.Config.GetValue("AutoStartCAD"))

    Private c_AutoStartPM As Boolean = CBool(pmkey.Config.GetValue("AutoStartPM"))

    ''' <summary>
    ''' Filled by the SelectedBook getter, not at construction.
    ''' </summary>
    Private c_SelectedBook As New BibleVerses

    Private c_StartUpTab As Integer = CInt(pmkey.Config.GetValue("StartUpTab"))


    Property AutoRunCad As Boolean
        Get
            Return c_AutoRunCad
        End Get
        Set(ByVal value As Boolean)
            c_AutoRunCad = value
            ' Unlike Calendar and Search, the Boolean is passed to SetValue as it is rather than
            ' as 1 or 0, so the stored form differs between these classes; the field initializers
            ' read both through CBool.
            pmkey.Config.SetValue("AutoRunCad", c_AutoRunCad)
        End Set
    End Property

    Property AutoRunDailyVerses As Boolean
        Get
            Return c_AutoRunDailyVerses
        End Get
        Set(ByVal value As Boolean)
            c_AutoRunDailyVerses = value
            pmkey.Config.SetValue("AutoRunDailyVerses", c_AutoRunDailyVerses)
        End Set
    End Property

    Property AutoStartCAD As Boolean
        Get
            Return c_AutoStartCAD
        End Get
        Set(ByVal value As Boolean)
            c_AutoStartCAD = value
            pmkey.Config.SetValue("AutoStartCAD", c_AutoStartCAD)
        End Set
    End Property

    Property AutoStartPM As Boolean
        Get
            Return c_AutoStartPM
        End Get
        Set(ByVal value As Boolean)
            c_AutoStartPM = value
            pmkey.Config.SetValue("AutoStartPM", c_AutoStartPM)

        End Set
    End Property


    Property SelectedBook As BibleVerses
        Get
            ' Any failure while parsing, such as a missing value or a non-numeric part, is caught
            ' and reported in a message box instead of being thrown to the caller.
            Try
                Dim sc As String() = Split(CStr(pmkey.Config.GetValue("SelectedBook")), "-")
                ' The fields are assigned one at a time, so if a later part fails, the returned
                ' value holds the new leading fields alongside the older trailing ones.
                c_SelectedBook.Book = CInt(sc(0))
                c_SelectedBook.BookName = sc(1)
                c_SelectedBook.Chapter = CInt(sc(2))
                c_SelectedBook.Verse = CInt(sc(3))
                c_SelectedBook.toVerse = CInt(sc(4))
            Catch ex As Exception
                MsgBox("Select book, chapter and vers from the lookup bar" & vbCrLf & ex.Message)
            End Try
            Return c_SelectedBook
        End Get
        Set(ByVal value As BibleVerses)
            c_SelectedBook = value
            ' Uses the same dash-separated Book-BookName-Chapter-Verse-toVerse layout as
            ' PADStartChapter, so the getter can split it back into five parts.
            pmkey.Config.SetValue("SelectedBook", c_SelectedBook.Book & "-" & c_SelectedBook.BookName & "-" & c_SelectedBook.Chapter & "-" & c_SelectedBook.Verse & "-" & c_SelectedBook.toVerse)
        End Set
    End Property

    Property StartUpTab As Integer
        Get
            Return c_StartUpTab
        End Get
        Set(ByVal value As Integer)
            c_StartUpTab = value
            pmkey.Config.SetValue("StartUpTab", c_StartUpTab)
        End Set
    End Property

End Class
