''' <summary>
''' Job 10: the chapter view saved as RTF in Documents, a file opened into it, copy and select all.
''' </summary>
Public Class ChapterFileTests
    Public Sub TheChapterIsSavedAndAFileOpensIntoTheView()
        LookUp("Jude", 1, 1)
        Window.ToolStripButton1.PerformClick()
        Dim saved = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "JUDE Chapter 1 Verse 1 to 26.rtf")
        Using d As New Dialogs(DialogResult.OK)
            Window.btnSaveChapter.PerformClick()
            Assert.StartsWith("Chapter saved successfull", d.Seen.Single)
        End Using
        Assert.Contains("contend for the faith", IO.File.ReadAllText(saved))

        Window.RichTextBox1.Clear()
        Using Dialogs.FileName(saved)
            Window.OpenToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("JUDE Chapter 1 Verse 1 to 26", Window.lblchapternav.Text)
        Assert.StartsWith("1: Jude, the servant of Jesus Christ", Window.RichTextBox1.Text)
        Assert.True(Window.btnViewChapter.Enabled)

        Window.SelectAllToolStripMenuItem.PerformClick()
        Assert.Equal(Window.RichTextBox1.Text.Replace(vbCr, ""), Window.RichTextBox1.SelectedText.Replace(vbCr, ""))
        Window.RichTextBox1.Select(3, 4)
        Raise(Window, "RichTextBox1_SelectionChanged")
        Assert.True(Window.CopyToolStripMenuItem.Enabled)
        Window.CopyToolStripMenuItem.PerformClick()
        Assert.Equal("Jude", Clipboard.GetText)
        Window.RichTextBox1.Select(3, 0)
        Raise(Window, "RichTextBox1_SelectionChanged")
        Assert.False(Window.CopyToolStripMenuItem.Enabled)
    End Sub

    Public Sub FileSaveTellsWhereTheChapterWent()
        Using d As New Dialogs(DialogResult.OK)
            Window.SaveToolStripMenuItem.PerformClick()
            Assert.Equal(2, d.Seen.Count)
        End Using
        Assert.Equal("Saved successfull", Window.StatusLabel.Text)
    End Sub
End Class
