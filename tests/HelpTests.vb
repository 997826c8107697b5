' Walks the help, About, registration, Buy and tray paths from the main window's menus. Modal
' windows are answered inside Dialogs callbacks, which check the form's controls before closing
' it. The help pages are checked as HTML strings, with each link found by its helpcon('key') call.
' Buy is checked by putting a logging xdg-open first on PATH and waiting for its output file. The
' tray test hides the window by raising the closing handler with a user close, and the window must
' survive this for the later tests to use it.
Imports PrayerMachine

''' <summary>
''' Help pages, About, Software Registration, Buy, the tray menu and closing to the tray.
''' </summary>
Public Class HelpTests
    ''' <summary>
    ''' True when any form of type T is open and visible.
    ''' </summary>
    Private Shared Function Open(Of T As Form)() As Boolean
        Return Application.OpenForms.OfType(Of T).Any(Function(f) f.Visible)
    End Function

    Public Sub TheHelpMenuItemOpensTheManualAndItsLinksLead()
        ' The top Help item alone opens nothing; its sub-item opens the manual.
        Window.HelpToolStripMenuItem.PerformClick()
        Assert.False(Open(Of pmhelp)())
        Window.HelpToolStripMenuItem1.PerformClick()
        Assert.True(Open(Of pmhelp)())
        Dim help = PrayerMachine.My.MyProject.Forms.pmhelp
        ' Lists the keys of a page's helpcon('…') links in the order they appear.
        Dim keys = Function(page As String) Text.RegularExpressions.Regex.Matches(page, "helpcon\('(\w+)'\)").Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Groups(1).Value).ToArray
        ' Home links six sections and Options links three plus Home; every other page links back
        ' to Home.
        Assert.Equal({"Search", "Favorite", "Calendar", "PMNote", "Sound", "Option"}, keys(help.HomeHTML()))
        Assert.Equal({"General", "Prefrence", "Schedule", "Home"}, keys(help.OptionsHTML()))
        For Each page In {help.SearchHTML(), help.FavoriteHTML(), help.CalendarHTML(), help.SoundsHTML(), help.GeneralHTML(), help.PrefrenceHTML(), help.ScheduleHTML(), help.PMNoteHTML()}
            Assert.Contains("helpcon('Home')", page)
        Next
        ' Every linked key is passed to helpcon, and any exception fails the test.
        For Each key In keys(help.HomeHTML()).Concat(keys(help.OptionsHTML()))
            help.helpcon(key)
        Next
        help.btnHome.PerformClick()
        help.Close()
        ' The notepad's own Help item opens the same manual.
        Window.pmbox.HelpToolStripMenuItem.PerformClick()
        Assert.True(Open(Of pmhelp)())
    End Sub

    Public Sub AboutShowsTheProgram()
        ' The callback checks the About box's name and version labels against the running
        ' program's info, then closes it with OK; the main About item and the notepad's About item
        ' both show it.
        Using d As New Dialogs(Sub(f)
                                   Dim about = DirectCast(f, AboutBox1)
                                   Assert.Equal(My.Application.Info.ProductName, about.LabelProductName.Text)
                                   Assert.Equal("Version " & My.Application.Info.Version.ToString, about.LabelVersion.Text)
                                   about.OKButton.PerformClick()
                               End Sub)
            Window.AboutToolStripMenuItem.PerformClick()
            Window.pmbox.AboutToolStripMenuItem.PerformClick()
            Assert.Equal({"About PrayerMachineTests", "About PrayerMachineTests"}, d.Seen)
        End Using
    End Sub

    Public Sub RegistrationRefusesAKeyAndTheDemoStays()
        Dim refusal As String = Nothing
        ' Inside the dialog, the key is refused with a 'not valid' message and the form stays open
        ' until Cancel is clicked.
        Using d As New Dialogs(Sub(f)
                                   Dim registration = DirectCast(f, bssrf)
                                   registration.txtName.Text = "Ruth"
                                   registration.txtKey.Text = "ABCD-1234-EFGH"
                                   registration.OK_Button.PerformClick()
                                   refusal = registration.lblMessage.Text
                                   Assert.True(registration.Visible)
                                   registration.Cancel_Button.PerformClick()
                               End Sub)
            Window.SoftwareRegistrationToolStripMenuItem.PerformClick()
        End Using
        Assert.Contains("not valid", refusal)
        ' Read back from storage, the install count stays at 0 and the name stays 'Unregistered'.
        Dim saved As New PM
        Assert.Equal({0, "Unregistered"}, {CInt(saved.Installed.Thanks), saved.Registration.Name})
        Assert.Equal(DialogResult.Cancel, PrayerMachine.My.MyProject.Forms.bssrf.DialogResult)
    End Sub

    ''' <summary>
    ''' A logging xdg-open first on the PATH records the address Buy hands on.
    ''' </summary>
    Public Sub BuyHandsTheCheckoutAddressToTheBrowser()
        Dim folder = IO.Path.GetFullPath("browser"), opened = IO.Path.GetFullPath("opened")
        IO.Directory.CreateDirectory(folder)
        ' The script writes its first argument, the address, into the file named by opened.
        IO.File.WriteAllText(folder & "/xdg-open", "#!/bin/sh" & vbLf & "echo ""$1"" > '" & opened & "'" & vbLf)
        ' chmod makes the script executable, and putting its folder first on PATH makes it the
        ' xdg-open that is found.
        System.Diagnostics.Process.Start("chmod", "+x " & folder & "/xdg-open").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        Window.MenuStrip1.Items.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Buy Prayer Machine").PerformClick()
        ' Waits up to 50 × 100 ms, five seconds, pumping messages, for the script to run.
        For i = 1 To 50
            If IO.File.Exists(opened) Then Exit For
            Pump(100)
        Next
        Assert.Equal("https://www.regnow.com/checkout/cart/add/PRODUCT-ID", IO.File.ReadAllText(opened).Trim)
    End Sub

    Public Sub TheTrayMenuOpensEachPartAndClosingHidesToTheTray()
        ' A user close is raised on the handler directly; the window is hidden but not disposed.
        Raise(Window, "PrayerMachine_FormClosing", New FormClosingEventArgs(CloseReason.UserClosing, False))
        Assert.False(Window.Visible)
        Assert.False(Window.IsDisposed)
        ' The tray's Calendar, Favorites and Search items show the window at tabs 2, 1 and 0.
        Window.PMCalendarToolStripMenuItem.PerformClick()
        Assert.True(Window.Visible)
        Assert.Equal(2, Window.TabControl1.SelectedIndex)
        Window.FavoritesToolStripMenuItem1.PerformClick()
        Assert.Equal(1, Window.TabControl1.SelectedIndex)
        Window.SearchToolStripMenuItem1.PerformClick()
        Assert.Equal(0, Window.TabControl1.SelectedIndex)
        Window.pmbox.Hide()
        ' The tray's notepad item shows the hidden notepad again.
        Window.PMNotePadToolStripMenuItem.PerformClick()
        Assert.True(Window.pmbox.Visible)
    End Sub

    ''' <summary>
    ''' The last test: tray > Exit ends the program, closing the window once.
    ''' </summary>
    Public Sub TheTrayExitClosesTheWindow()
        ' Exit removes the window from the open forms.
        Window.ExiToolStripMenuItem.PerformClick()
        Assert.DoesNotContain(Window, Application.OpenForms.Cast(Of Form))
    End Sub
End Class
