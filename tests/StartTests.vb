' Shows the window once on a fresh install and checks the defaults that get saved. Before Show the
' stored install date is Date.MinValue; after Show and Pump, a new PM reads back today's date and
' the other defaults. The views are expected to open on the day's chapter and verse.
Imports PrayerMachine

''' <summary>
''' The first start writes the defaults, runs the demo and opens on the day's verse and chapter.
''' </summary>
Public Class StartTests
    Public Sub FirstStartWritesDefaultsAndOpensOnTheDaysVerseAndChapter()
        Assert.Equal(Date.MinValue, New PM().Installed.iDate)
        Window.Show()
        ' Pump lets startup finish before the settings and controls are read.
        Pump()
        Dim saved As New PM
        Assert.Equal(Today, saved.Installed.iDate)
        Assert.Equal("Unregistered", saved.Registration.Name)
        Assert.Equal(19, saved.Calendar.PADStartChapter.Book)
        Assert.EndsWith("sounds\login.wav", PrayerMachine.PrayerMachine.Sound.RegKey.Startup.SoundPath)
        Assert.Contains(Window.MenuStrip1.Items.Cast(Of ToolStripItem), Function(i) i.Text = "Buy Prayer Machine")
        ' Index 0 of selbook is "All Books", so the 66 books fill indexes 1 to 66.
        Assert.Equal({"All Books", "Genesis", "Revelation"}, {Window.selbook.Items(0), Window.selbook.Items(1), Window.selbook.Items(66)})
        Assert.Equal("Psalms 68", Window.btnGoChapter.Text)
        Assert.StartsWith("1: Let God arise", Window.RichTextBox1.Text)
        Assert.Contains("Verse of the Day: Nehemiah 11v30-31", Window.CalTextBox.Text)
        Assert.Equal("Nehemiah 11v30-31", Window.btnGoVerse.Text)
        Assert.NotEmpty(Window.RichTextBox2.Text)
    End Sub
End Class
