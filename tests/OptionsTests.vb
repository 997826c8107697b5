' Opens the options panel from the main menu and from the tray menu, checks what it shows and what
' it stores. Options wraps a Dialogs scope whose callback receives the panel as an OptionsPanel,
' so controls are set and buttons pressed while it is open. Results are then read back through
' fresh settings objects and the registry.
Imports PrayerMachine
Imports PrayerMachine.PrayerMachineLibrary

''' <summary>
''' The options dialog loads and saves the schedules, the start-up tab, auto start and sound.
''' </summary>
Public Class OptionsTests
    Private Shared Function Options(ByVal use As Action(Of OptionsPanel)) As Dialogs
        Return New Dialogs(Sub(f) use(DirectCast(f, OptionsPanel)))
    End Function

    Public Sub OptionsAreLoadedAndSaved()
        Dim shown As String = Nothing
        Using Options(Sub(panel)
                          ' A fresh install starts with RadioButton3 checked, interval index 29 in
                          ' minutes, and AutoStartCAD disabled until AutoStartPM is checked.
                          Assert.True(panel.RadioButton3.Checked)
                          Assert.Equal(29, panel.verseInterval.SelectedIndex)
                          Assert.Equal("Minutes", panel.selcustomPeriod.SelectedItem)
                          Assert.False(panel.AutoStartCAD.Enabled)
                          panel.WeekDays.Checked = True
                          panel.RadioButton1.Checked = True
                          ' 14.5 hours after midnight is 2:30 PM; the panel's own text for it is
                          ' kept because its format follows the culture.
                          panel.dvShowTime.Value = Today.AddHours(14.5)
                          shown = Trim(panel.dvShowTime.Text)
                          panel.startupTab.SelectedIndex = 2
                          panel.AutoStartPM.Checked = True
                          Assert.True(panel.AutoStartCAD.Enabled)
                          panel.SoundOn.Checked = False
                          ' Button1 stores the changes: WeekDays with RadioButton1 are expected to
                          ' give chapter option 1 and verse option 0.
                          panel.Button1.PerformClick()
                      End Sub)
            Window.SettingsToolStripMenuItem1.PerformClick()
        End Using
        Dim saved As New PM
        Assert.Equal({1, 0, 2}, {saved.Calendar.DailyChapterOption, saved.Calendar.DailyVerseOption, saved.Config.StartUpTab})
        Assert.Equal(shown, saved.Calendar.DVshowtime)
        Assert.True(saved.Config.AutoStartPM)
        ' Auto start is stored as a "Prayer Machine" value pointing at the program's executable.
        Assert.EndsWith("PrayerMachine.exe", CStr(New PMConfig().AutoStart.GetValue("Prayer Machine")))
        Assert.False(New PMSound().IsOn)
    End Sub

    Public Sub TheTrayOpensTheSameOptionsAndDefaultSoundsAreReloaded()
        Dim startup = New RegKeys().Startup.Key
        ' A foreign path in the Startup key's default value lets the reload of default sounds be
        ' seen to replace it.
        startup.SetValue("", "/elsewhere/my.wav")
        Using Options(Sub(panel)
                          Assert.True(panel.WeekDays.Checked)
                          Assert.True(panel.RadioButton1.Checked)
                          Assert.Equal(New PM().Calendar.DVshowtime, Trim(panel.dvShowTime.Text))
                          Assert.Equal(2, panel.startupTab.SelectedIndex)
                          panel.AutoStartPM.Checked = False
                          panel.SoundOn.Checked = True
                          panel.OptionTab.SelectedIndex = 1
                          ' The reload asks for confirmation first; the inner scope answers it
                          ' Yes.
                          Using New Dialogs(DialogResult.Yes)
                              panel.Button4.PerformClick()
                          End Using
                          ' RadioButton2 is checked only after Button3, and after Button2 the
                          ' verse option is still 0, while the auto-start and sound changes made
                          ' earlier are stored.
                          panel.Button3.PerformClick()
                          panel.RadioButton2.Checked = True
                          panel.Button2.PerformClick()
                      End Sub)
            Window.OptionsToolStripMenuItem.PerformClick()
        End Using
        Assert.Null(New PMConfig().AutoStart.GetValue("Prayer Machine"))
        Assert.True(New PMSound().IsOn)
        Assert.Equal(0, New PM().Calendar.DailyVerseOption)
        Assert.EndsWith("sounds\login.wav", CStr(startup.GetValue("")))
    End Sub
End Class
