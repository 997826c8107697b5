Imports PrayerMachine.PrayerMachineLibrary
''' <summary>
''' Loads the shared settings into the controls, keeps the dependent controls enabled or disabled,
''' and writes everything back through saveOptions when OK or Apply is clicked.
''' </summary>
Public Class OptionsPanel
    Private Sub OptionsPanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myPM As PM
        myPM = PrayerMachine.myPM
        ' verseInterval must be filled before its SelectedIndex is set below, or setting the index
        ' would throw.
        verseperiod()
        ' All three radio buttons are still unchecked here, so this disables the interval
        ' controls; checking RadioButton3 later runs customPeriod again through its CheckedChanged
        ' handler.
        customPeriod()
        ' Limits the weekly pick to a date from today through seven days ahead.
        SelWeekly.MinDate = Today
        SelWeekly.MaxDate = DateAdd(DateInterval.Day, 7, Today)

        dailyChapterOption(myPM.Calendar.DailyChapterOption)
        dailyVerseOption(myPM.Calendar.DailyVerseOption)

        ' The list holds 1 to 60 at indexes 0 to 59, so a stored interval of 15 selects index 14;
        ' a stored value above 60 is out of range and throws.
        verseInterval.SelectedIndex = myPM.Calendar.DailyVerseInterval - 1
        selcustomPeriod.SelectedItem = myPM.Calendar.DailyVerseUnit

        startupTab.SelectedIndex = myPM.Config.StartUpTab
        AutoStartPM.Checked = myPM.Config.AutoStartPM
        AutoStartCAD.Checked = myPM.Config.AutoStartCAD
        AutoRunCad.Checked = myPM.Config.AutoRunCad
        AutoRunDailyVerses.Checked = myPM.Config.AutoRunDailyVerses

        ' Setting Text makes each picker parse the stored time string into its value.
        dcShowTime.Text = myPM.Calendar.DCshowtime
        dvShowTime.Text = myPM.Calendar.DVshowtime
        ' The CheckedChanged handlers only fired for boxes whose value changed above, so this
        ' reapplies the enablement from the final checkbox state.
        SetAutoStart()
        Dim sound As New PMSound
        SoundOn.Checked = sound.IsOn
    End Sub
    ''' <summary>
    ''' Adds the numbers as Double items, so saveOptions reads a Double back from SelectedItem.
    ''' </summary>
    Sub verseperiod()
        Dim i As Double = 1
        For i = 1 To 60
            verseInterval.Items.Add(i)
        Next
    End Sub
    ''' <summary>
    ''' Modes 0 to 3 map to weekly, weekdays, weekend and every day; any other value leaves the
    ''' boxes as they are.
    ''' </summary>
    Sub dailyChapterOption(ByVal mode As Integer)
        Select Case mode
            Case 0
                SelWeekly.Checked = True
                WeekDays.Checked = False
                WeekEnd.Checked = False
                EveryDay.Checked = False
            Case 1
                WeekDays.Checked = True
                SelWeekly.Checked = False
                WeekEnd.Checked = False
                EveryDay.Checked = False
            Case 2
                WeekEnd.Checked = True
                SelWeekly.Checked = False
                WeekDays.Checked = False
                EveryDay.Checked = False
            ' Checking EveryDay last fires its handler, which unchecks WeekEnd again, so only
            ' EveryDay ends up checked.
            Case 3
                WeekEnd.Checked = True
                SelWeekly.Checked = False
                WeekDays.Checked = False
                EveryDay.Checked = True
        End Select
    End Sub
    ''' <summary>
    ''' Later checks win: if both WeekEnd and EveryDay are checked the result is 3, and with nothing
    ''' checked the function returns the Integer default 0.
    ''' </summary>
    Function cadoption() As Integer
        If SelWeekly.Checked = True Then cadoption = 0
        If WeekDays.Checked = True Then cadoption = 1
        If WeekEnd.Checked = True Then cadoption = 2
        If EveryDay.Checked = True Then cadoption = 3
    End Function
    ''' <summary>
    ''' The three buttons share GroupBox3, so Windows Forms already keeps only one of them checked;
    ''' a mode outside 0 to 2 changes nothing.
    ''' </summary>
    Sub dailyVerseOption(ByVal mode As Integer)
        Select Case mode
            Case 0
                RadioButton1.Checked = True
                RadioButton2.Checked = False
                RadioButton3.Checked = False
            Case 1
                RadioButton1.Checked = False
                RadioButton2.Checked = True
                RadioButton3.Checked = False
            Case 2
                RadioButton1.Checked = False
                RadioButton2.Checked = False
                RadioButton3.Checked = True
        End Select
    End Sub
    ''' <summary>
    ''' With no button checked the result is the default 0.
    ''' </summary>
    Function dvoption() As Integer
        If RadioButton1.Checked = True Then dvoption = 0
        If RadioButton2.Checked = True Then dvoption = 1
        If RadioButton3.Checked = True Then dvoption = 2
    End Function
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        customPeriod()
    End Sub
    ''' <summary>
    ''' The interval and its unit can only be edited while the "Every:" button is chosen.
    ''' </summary>
    Sub customPeriod()
        If RadioButton3.Checked = True Then
            selcustomPeriod.Enabled = True
            verseInterval.Enabled = True
        Else
            selcustomPeriod.Enabled = False
            verseInterval.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' These handlers make the four day choices act as one-of-four when a box is checked;
    ''' unchecking a box checks nothing else, so all four can end up clear.
    ''' </summary>
    Private Sub WeekDays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeekDays.CheckedChanged
        If WeekDays.Checked = True Then
            SelWeekly.Checked = False
            WeekEnd.Checked = False
            EveryDay.Checked = False
        End If
    End Sub

    Private Sub WeekEnd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeekEnd.CheckedChanged
        If WeekEnd.Checked = True Then
            SelWeekly.Checked = False
            WeekDays.Checked = False
            EveryDay.Checked = False
        End If
    End Sub

    Private Sub EveryDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EveryDay.CheckedChanged
        If EveryDay.Checked = True Then
            SelWeekly.Checked = False
            WeekDays.Checked = False
            WeekEnd.Checked = False
        End If
    End Sub
    Private Sub SelWeekly_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelWeekly.LostFocus

    End Sub

    ''' <summary>
    ''' SelWeekly's own check box is not handled by a CheckedChanged event here, so its exclusivity
    ''' is applied when the mouse leaves the picker.
    ''' </summary>
    Private Sub SelWeekly_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelWeekly.MouseLeave
        If SelWeekly.Checked = True Then
            WeekDays.Checked = False
            WeekEnd.Checked = False
            EveryDay.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' Writes the calendar fields, then the config flags, then the weekly day name and sound flag,
    ''' and finally updates the Windows startup entry.
    ''' </summary>
    Sub saveOptions()
        Dim myPM As PM
        Dim sound As PMSound
        myPM = PrayerMachine.myPM
        myPM.Calendar.DCshowtime = Trim(dcShowTime.Text)
        myPM.Calendar.DVshowtime = Trim(dvShowTime.Text)
        myPM.Calendar.DailyChapterOption = cadoption()
        myPM.Calendar.DailyVerseOption = dvoption()
        ' With nothing selected SelectedItem is Nothing, and that is what gets assigned.
        myPM.Calendar.DailyVerseInterval = verseInterval.SelectedItem
        myPM.Calendar.DailyVerseUnit = selcustomPeriod.SelectedItem

        myPM.Config.AutoStartPM = AutoStartPM.Checked
        myPM.Config.AutoStartCAD = AutoStartCAD.Checked
        myPM.Config.AutoRunCad = AutoRunCad.Checked
        myPM.Config.AutoRunDailyVerses = AutoRunDailyVerses.Checked
        myPM.Config.StartUpTab = startupTab.SelectedIndex
        Try
            ' The format " dd/MM/yy  dddd" has two spaces before the day, so trimming and
            ' splitting on one space gives the date, an empty string and the day name at index 2.
            Dim selection As String() = Split(Trim(SelWeekly.Text), " ")
            myPM.Calendar.SelWeekly = selection(2)
        Catch ex As Exception
            ' If the split gives fewer than three parts, the index error lands here and a day name
            ' built from today's weekday number is stored instead.
            myPM.Calendar.SelWeekly = WeekdayName(Weekday(Today, FirstDayOfWeek.Sunday), False, FirstDayOfWeek.Sunday)
        End Try

        sound = New PMSound
        sound.IsOn = SoundOn.Checked

        SetAuto()
    End Sub
    ''' <summary>
    ''' Adds or removes the "Prayer Machine" startup value that points at PrayerMachine.exe in the
    ''' application folder.
    ''' </summary>
    Sub SetAuto()
        Dim autostart As New PrayerMachineLibrary.PMConfig
        Dim myPM As PM
        myPM = PrayerMachine.myPM
        If AutoStartPM.Checked Then
            autostart.AutoStart.SetValue("Prayer Machine", System.IO.Path.Combine(Application.StartupPath, "PrayerMachine.exe"))
        Else
            ' The delete is wrapped because the value may not exist, and any failure here is
            ' ignored.
            Try
                autostart.AutoStart.DeleteValue("Prayer Machine")
            Catch ex As Exception

            End Try

        End If
        myPM.Config.AutoStartPM = AutoStartPM.Checked
    End Sub
    Private Sub AutoStartPM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoStartPM.CheckedChanged
        SetAutoStart()
    End Sub
    ''' <summary>
    ''' Each level is only usable when the one above is checked: AutoStartPM enables AutoStartCAD,
    ''' which enables the two run options.
    ''' </summary>
    Sub SetAutoStart()
        If AutoStartPM.Checked Then
            AutoStartCAD.Enabled = True
            If AutoStartCAD.Checked Then
                AutoRunCad.Enabled = True
                AutoRunDailyVerses.Enabled = True
            Else
                AutoRunCad.Enabled = False
                AutoRunDailyVerses.Enabled = False
            End If
        Else
            AutoStartCAD.Enabled = False
            AutoRunCad.Enabled = False
            AutoRunDailyVerses.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Besides the run options, this enables each schedule group only when its matching run box is
    ''' checked, and disables both groups when calendar start is off.
    ''' </summary>
    Private Sub AutoStartCAD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoStartCAD.CheckedChanged
        If AutoStartCAD.Checked Then
            AutoRunCad.Enabled = True
            AutoRunDailyVerses.Enabled = True
            If AutoRunDailyVerses.Checked Then
                GroupBox3.Enabled = True
            Else
                GroupBox3.Enabled = False
            End If
            If AutoRunCad.Checked Then
                GroupBox2.Enabled = True
            Else
                GroupBox2.Enabled = False
            End If
        Else
            AutoRunCad.Enabled = False
            AutoRunDailyVerses.Enabled = False
            GroupBox2.Enabled = False
            GroupBox3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' OK saves and closes, Cancel closes without saving, and Apply saves but keeps the dialog
    ''' open.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        saveOptions()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        saveOptions()
    End Sub

    Private Sub AutoRunCad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoRunCad.CheckedChanged
        If AutoRunCad.Checked Then
            GroupBox2.Enabled = True
        Else
            GroupBox2.Enabled = False
        End If
    End Sub

    Private Sub AutoRunDailyVerses_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoRunDailyVerses.CheckedChanged
        If AutoRunDailyVerses.Checked Then
            GroupBox3.Enabled = True
        Else
            GroupBox3.Enabled = False
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' After the user confirms, default sounds are loaded, and any exception is shown to the
        ' user rather than passed on.
        Dim msg As MsgBoxResult = MsgBox("Load System defaults are you sure?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "PM Options Panel")
        If msg = MsgBoxResult.Yes Then
            Try
                Dim sound As New PMSound
                sound.LoadSoundDefault()
                MsgBox("Default sounds load successfull." & vbNewLine & "To make changes to Prayer Machine Sound, " & vbNewLine & "Go in control Panel and open Audio and sounds")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
End Class
