''' <summary>
''' The chapter view saved as RTF in Documents, a file opened into it, copy, select all and print.
''' </summary>
Public Class ChapterFileTests
    ''' <summary>
    ''' Jude has one chapter of 25 verses, so the file saved in Documents is named from the
    ''' navigation label: 'JUDE Chapter 1 Verse 1 to 25.rtf'.
    ''' </summary>
    Public Sub TheChapterIsSavedAndAFileOpensIntoTheView()
        LookUp("Jude", 1, 1)
        Window.ToolStripButton1.PerformClick()
        Dim saved = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "JUDE Chapter 1 Verse 1 to 25.rtf")
        Using d As New Dialogs(DialogResult.OK)
            Window.btnSaveChapter.PerformClick()
            Assert.StartsWith("Chapter saved successfull", d.Seen.Single)
        End Using
        Assert.Contains("contend for the faith", IO.File.ReadAllText(saved))

        ' The view is cleared first, so the text found afterwards can only come from the opened
        ' file; the file dialog is answered with the saved path.
        Window.RichTextBox1.Clear()
        Using Dialogs.FileName(saved)
            Window.OpenToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("JUDE Chapter 1 Verse 1 to 25", Window.lblchapternav.Text)
        Assert.StartsWith("1: Jude, the servant of Jesus Christ", Window.RichTextBox1.Text)
        Assert.True(Window.btnViewChapter.Enabled)

        Window.SelectAllToolStripMenuItem.PerformClick()
        ' Carriage returns are dropped on both sides, so only the characters are compared.
        Assert.Equal(Window.RichTextBox1.Text.Replace(vbCr, ""), Window.RichTextBox1.SelectedText.Replace(vbCr, ""))
        ' The view starts with '1: Jude', so 4 characters from position 3 are 'Jude'; the handler
        ' is called directly so Copy follows this selection.
        Window.RichTextBox1.Select(3, 4)
        Raise(Window, "RichTextBox1_SelectionChanged")
        Assert.True(Window.CopyToolStripMenuItem.Enabled)
        Window.CopyToolStripMenuItem.PerformClick()
        Assert.Equal("Jude", Clipboard.GetText)
        ' An empty selection turns Copy off again.
        Window.RichTextBox1.Select(3, 0)
        Raise(Window, "RichTextBox1_SelectionChanged")
        Assert.False(Window.CopyToolStripMenuItem.Enabled)

        Dim text = IO.Path.Combine(IO.Path.GetDirectoryName(saved), "Jude 2.txt")
        ' A plain text file opens as its lines; any trailing line feed is trimmed before the
        ' comparison.
        IO.File.WriteAllText(text, "Mercy unto you," & vbLf & "and peace")
        Using Dialogs.FileName(text)
            Window.OpenToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("Mercy unto you," & vbLf & "and peace", Window.RichTextBox1.Text.Replace(vbCr, "").TrimEnd(vbLf))
        ' The print dialog waits for the browser's page, which Mono's browser never loads.
        Window.PrintToolStripButton.PerformClick()
    End Sub

    Public Sub FileSaveTellsWhereTheChapterWent()
        Using d As New Dialogs(DialogResult.OK)
            ' Saving the current chapter shows two windows and sets the status to success.
            Window.SaveToolStripMenuItem.PerformClick()
            Assert.Equal(2, d.Seen.Count)
        End Using
        Assert.Equal("Saved successfull", Window.StatusLabel.Text)

        ' A label naming a folder that does not exist makes Save show a single message without
        ' 'saved', and the status set just before stays as it was.
        Window.lblchapternav.Text = "no such folder/Jude 1"
        Window.StatusLabel.Text = "Prayer Machine Ready"
        Using d As New Dialogs(DialogResult.OK)
            Window.SaveToolStripMenuItem.PerformClick()
            Assert.DoesNotContain("saved", d.Seen.Single)
        End Using
        Assert.Equal("Prayer Machine Ready", Window.StatusLabel.Text)
    End Sub
End Class
