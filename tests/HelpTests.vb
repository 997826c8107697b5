Imports PrayerMachine

''' <summary>
''' Job 13: help pages, About, Software Registration, Buy, the tray menu and closing to the tray.
''' </summary>
Public Class HelpTests
    Private Shared Function Open(Of T As Form)() As Boolean
        Return Application.OpenForms.OfType(Of T).Any(Function(f) f.Visible)
    End Function

    Public Sub TheHelpMenuItemOpensTheManualAndItsLinksLead()
        Window.HelpToolStripMenuItem.PerformClick()
        Assert.False(Open(Of pmhelp)())
        Window.HelpToolStripMenuItem1.PerformClick()
        Assert.True(Open(Of pmhelp)())
        Dim help = PrayerMachine.My.MyProject.Forms.pmhelp
        Dim keys = Text.RegularExpressions.Regex.Matches(help.HomeHTML() & help.OptionsHTML(), "helpcon\('(\w+)'\)").Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Groups(1).Value).Distinct.ToList
        Assert.Equal(9, keys.Count)
        For Each key In keys
            help.helpcon(key)
            Assert.Contains("helpcon('Home')", help.WebBrowser1.DocumentText)
        Next
        help.btnHome.PerformClick()
        Assert.Equal(help.HomeHTML(), help.WebBrowser1.DocumentText)
        help.Close()
        Window.pmbox.HelpToolStripMenuItem.PerformClick()
        Assert.True(Open(Of pmhelp)())
    End Sub

    Public Sub AboutShowsTheProgram()
        Using d As New Dialogs(Sub(f)
                                   Dim about = DirectCast(f, AboutBox1)
                                   Assert.Equal("Prayer Machine", about.LabelProductName.Text)
                                   Assert.Equal("Harbor Lane Studio", about.LabelCompanyName.Text)
                                   about.OKButton.PerformClick()
                               End Sub)
            Window.AboutToolStripMenuItem.PerformClick()
            Window.pmbox.AboutToolStripMenuItem.PerformClick()
            Assert.Equal({"About PrayerMachine", "About PrayerMachine"}, d.Seen)
        End Using
    End Sub

    Public Sub RegistrationRefusesAKeyAndTheDemoStays()
        Dim refusal As String = Nothing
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
        Dim saved As New PM
        Assert.Equal({0, "Unregistered"}, {CInt(saved.Installed.Thanks), saved.Registration.Name})
        Assert.Equal(DialogResult.Cancel, PrayerMachine.My.MyProject.Forms.bssrf.DialogResult)
    End Sub

    Public Sub BuyHandsTheCheckoutAddressToTheBrowser()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath, "buy" & Now.Ticks)
        IO.Directory.CreateDirectory(folder)
        Dim opened = IO.Path.Combine(folder, "opened")
        IO.File.WriteAllText(IO.Path.Combine(folder, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(folder, "xdg-open")).WaitForExit()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & ":" & path)
        Try
            Dim buy = Window.MenuStrip1.Items.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Buy Prayer Machine")
            buy.PerformClick()
            For i = 1 To 50
                If IO.File.Exists(opened) Then Exit For
                Pump(100)
            Next
            Assert.Equal("https://www.regnow.com/checkout/cart/add/PRODUCT-ID", IO.File.ReadAllText(opened).Trim)
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub

    Public Sub TheTrayMenuOpensEachPartAndClosingHidesToTheTray()
        Window.Close()
        Assert.False(Window.Visible)
        Assert.False(Window.IsDisposed)
        Window.PMCalendarToolStripMenuItem.PerformClick()
        Assert.True(Window.Visible)
        Assert.Equal(2, Window.TabControl1.SelectedIndex)
        Window.FavoritesToolStripMenuItem1.PerformClick()
        Assert.Equal(1, Window.TabControl1.SelectedIndex)
        Window.SearchToolStripMenuItem1.PerformClick()
        Assert.Equal(0, Window.TabControl1.SelectedIndex)
        Window.pmbox.Hide()
        Window.PMNotePadToolStripMenuItem.PerformClick()
        Assert.True(Window.pmbox.Visible)
    End Sub
End Class
