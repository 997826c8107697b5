''' <summary>
''' Form owning the timers behind the pop-ups: chapters open PMtimer "cad", verses open "vod", and
''' each is followed by its alert sound.
''' </summary>
Public Class PopUpVerse
#Region "Global"
    ''' <summary>
    ''' Fires every second; its tick compares the clock with the configured show times.
    ''' </summary>
    Private WithEvents tickTimer As Windows.Forms.Timer
    Private WithEvents verseTimer As Windows.Forms.Timer
    Private myPM As New PM
    Private Snd As PMSound
    ''' <summary>
    ''' When the last tick ran; a show time after it and up to the current tick is due.
    ''' </summary>
    Private lastTick As Date = Now
#End Region

#Region "subs"
    ''' <summary>
    ''' Entry point taking the sound settings, which are passed to the form and consulted before
    ''' every alert.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main(sound As PMSound)
        Application.EnableVisualStyles()
        Application.Run(New PopUpVerse(sound))
    End Sub

    Public Sub New(sound As PMSound)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        verseTimer = New Windows.Forms.Timer
        PopupVerses()

        tickTimer = New Windows.Forms.Timer
        tickTimer.Interval = 1000
        tickTimer.Start()
        Snd = sound
    End Sub
    ''' <summary>
    ''' Sets verseTimer from the current settings; the interval is computed only here.
    ''' </summary>
    Public Sub PopupVerses()

        If myPM.Config.AutoRunDailyVerses Then
            ' DailyVerseInterval is taken as minutes and turned into seconds; with 2 and unit
            ' "Hours", ti becomes 120, then 7200, and the interval 7,200,000 ms.
            Dim ti As Integer = myPM.Calendar.DailyVerseInterval * 60
            If myPM.Calendar.DailyVerseOption = 2 Then
                If myPM.Calendar.DailyVerseUnit = "Hours" Then
                    ti = ti * 60
                End If
                verseTimer.Interval = ti * 1000
                verseTimer.Start()
            Else
                ' Other options are served by the per-second tick.
                verseTimer.Stop()
            End If
        Else
            verseTimer.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Plays the sound file only when sound is on; a playback error shows a message box instead of
    ''' propagating.
    ''' </summary>
    Sub PlaySound(ByVal sndkey As String)
        If Snd.IsOn = True Then
            Try
                My.Computer.Audio.Play(sndkey)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information, "Prayer Machine Sound")
            End Try
        End If

    End Sub
    ''' <summary>
    ''' True when the show time, a time of day, lies after the last tick and not after tickTime, so
    ''' the one tick that first reaches it shows the pop-up, even when a tick comes late and skips
    ''' that second. An empty or unreadable show time is never due.
    ''' </summary>
    Function Due(ByVal showtime As String, ByVal tickTime As Date) As Boolean
        Dim s As Date
        If Not Date.TryParse(showtime, s) Then Return False
        s = lastTick.Date + s.TimeOfDay
        If s <= lastTick Then s = s.AddDays(1)
        Return s <= tickTime
    End Function
#End Region


    ''' <summary>
    ''' Re-checks AutoRunDailyVerses so turning it off suppresses pop-ups even while the timer is
    ''' still running.
    ''' </summary>
    Private Sub verseTimer_Tick(sender As Object, e As System.EventArgs) Handles verseTimer.Tick
        If myPM.Config.AutoRunDailyVerses Then
            Dim pop As New PMtimer("vod")
            pop.Show()
            PlaySound(Snd.RegKey.VerseAlert.SoundPath)


        End If
    End Sub

    ''' <summary>
    ''' Runs every second; chapter and verse schedules are checked independently, so both can pop up
    ''' on one tick.
    ''' </summary>
    Private Sub tickTimer_Tick(sender As Object, e As System.EventArgs) Handles tickTimer.Tick
        Dim tickTime As Date = Now
        'dailychapter
        If myPM.Config.AutoRunCad Then

            Dim dc As pmcalendar = myPM.Calendar
            Select Case dc.DailyChapterOption
                Case 0
                    ' Option 0 is weekly: SelWeekly must equal today's full weekday name as
                    ' formatted by the system.
                    If dc.SelWeekly = WeekdayName(Weekday(Today, FirstDayOfWeek.Sunday), False, FirstDayOfWeek.Sunday) Then
                        ' The pop-up fires on the one tick that first reaches DCshowtime.
                        If Due(dc.DCshowtime, tickTime) Then
                            Dim pop As New PMtimer("cad")
                            pop.Show()
                            PlaySound(Snd.RegKey.ChapterAlert.SoundPath)
                        End If
                    End If
                Case 1
                    ' With Sunday as day 1, values 2 to 6 are Monday to Friday.
                    If Weekday(Today, FirstDayOfWeek.Sunday) > 1 And Weekday(Today, FirstDayOfWeek.Sunday) < 7 Then
                        If Due(dc.DCshowtime, tickTime) Then
                            Dim pop As New PMtimer("cad")
                            pop.Show()
                            PlaySound(Snd.RegKey.ChapterAlert.SoundPath)
                        End If
                    End If
                Case 2

                    ' Weekend only: 1 is Sunday and 7 is Saturday.
                    If Weekday(Today, FirstDayOfWeek.Sunday) = 1 Or Weekday(Today, FirstDayOfWeek.Sunday) = 7 Then
                        If Due(dc.DCshowtime, tickTime) Then
                            Dim pop As New PMtimer("cad")
                            pop.Show()
                            PlaySound(Snd.RegKey.ChapterAlert.SoundPath)
                        End If
                    End If
                Case 3
                    If Due(dc.DCshowtime, tickTime) Then
                        Dim pop As New PMtimer("cad")
                        pop.Show()
                        PlaySound(Snd.RegKey.ChapterAlert.SoundPath)
                    End If
            End Select
        End If

        'dailyverse
        If myPM.Config.AutoRunDailyVerses Then
            Dim dv As pmcalendar = myPM.Calendar
            Select Case dv.DailyVerseOption
                Case 0
                    If Due(dv.DVshowtime, tickTime) Then
                        Dim pop As New PMtimer("vod")
                        pop.Show()
                        PlaySound(Snd.RegKey.VerseAlert.SoundPath)

                    End If
                Case 1
                    ' Hourly: shows on the first tick of each hour.
                    If tickTime.Hour <> lastTick.Hour Then
                        Dim pop As New PMtimer("vod")
                        pop.Show()
                        PlaySound(Snd.RegKey.VerseAlert.SoundPath)
                    End If
            End Select
        End If
        lastTick = tickTime

    End Sub
End Class
