Imports PrayerMachine

''' <summary>
''' Job 9: the notepad (PMbook), filled from the views, with its files, edits, search and formats.
''' </summary>
Public Class NotepadTests
    Private ReadOnly Property Pad As RichTextBox
        Get
            Return Window.pmbox.PMTextPad
        End Get
    End Property

    ''' <summary>
    ''' Answers a file, colour or font dialog as the reader would: the value is put in, then OK.
    ''' </summary>
    Private Function Choose(ByVal choice As Action) As Dialogs
        Return New Dialogs(Sub(f)
                               choice()
                               f.DialogResult = DialogResult.OK
                           End Sub)
    End Function

    Public Sub TheViewsAreCopiedIntoThePad()
        Pad.Clear()
        LookUp("John", 11, 35)
        Window.ToolStripButton1.PerformClick()
        Window.CopyVerse.PerformClick()
        Assert.True(Window.pmbox.Visible)
        Assert.Equal("35: Jesus wept." & vbLf & "(John 11 V 35)" & vbLf, Pad.Text)
        Window.RichTextBox1.Select(Window.RichTextBox1.Text.IndexOf("Jesus wept"), 5)
        Window.CopyToPMbook.PerformClick()
        Assert.EndsWith(")" & vbLf & "Jesus", Pad.Text)
        Window.btnPanelview.PerformClick()
        Window.copyvod.PerformClick()
        Assert.EndsWith("(" & Window.lblShowverse.Text & ")" & vbLf, Pad.Text)
        Window.btnEditText.PerformClick()
        Assert.Equal(Window.RichTextBox1.Text, Pad.Text)
        Assert.Equal(Replace(Window.lblchapternav.Text, "Daily Scriptures: ", ""), Window.myPMText.FileName)
    End Sub

    Public Sub PadsAreSavedOpenedAndStartedAnew()
        Dim documents = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Pad.Text = "Amen"
        Window.myPMText.FileName = "prayer.rtf"
        Window.pmbox.SaveToolStripButton.PerformClick()
        Assert.Contains("Amen", IO.File.ReadAllText(IO.Path.Combine(documents, "prayer.rtf")))
        Assert.False(Window.pmbox.SaveToolStripButton.Enabled)

        Dim copy = IO.Path.Combine(documents, "copy.rtf")
        Pad.Text = "Peace"
        Using Choose(Sub() Window.pmbox.SaveFileDialog1.FileName = copy)
            Window.pmbox.SaveAsToolStripMenuItem.PerformClick()
        End Using
        Assert.Contains("Peace", IO.File.ReadAllText(copy))
        Assert.Equal({"copy.rtf", ".rtf"}, {Window.myPMText.FileName, Window.myPMText.Ext})

        Using Choose(Sub() Window.pmbox.OpenFileDialog1.FileName = IO.Path.Combine(documents, "prayer.rtf"))
            Window.pmbox.OpenToolStripButton.PerformClick()
        End Using
        Assert.Equal("Amen", Pad.Text.Trim)
        Window.pmbox.NewToolStripButton.PerformClick()
        Assert.Empty(Pad.Text)

        Pad.Text = "unsaved"
        Using d As New Dialogs(DialogResult.Cancel)
            Window.pmbox.NewToolStripButton.PerformClick()
            Assert.Equal({"Save current file before closing?"}, d.Seen)
        End Using
        Assert.Equal("unsaved", Pad.Text)
        Using d As New Dialogs(DialogResult.No)
            Window.pmbox.NewToolStripButton.PerformClick()
        End Using
        Assert.Empty(Pad.Text)
    End Sub

    Public Sub EditsAreUndoneRedoneCutCopiedPastedAndDeleted()
        Pad.Clear()
        Pad.SelectedText = "Blessed are the meek"
        Pad.Select(0, 8)
        Window.pmbox.CutToolStripButton.PerformClick()
        Assert.Equal("are the meek", Pad.Text)
        Window.pmbox.UndoToolStripMenuItem.PerformClick()
        Assert.Equal("Blessed are the meek", Pad.Text)
        Window.pmbox.RedoToolStripMenuItem.PerformClick()
        Assert.Equal("are the meek", Pad.Text)
        Pad.Select(Pad.TextLength, 0)
        Window.pmbox.PasteToolStripButton.PerformClick()
        Assert.Equal("are the meekBlessed ", Pad.Text)
        Pad.Select(0, 4)
        Window.pmbox.CopyToolStripButton.PerformClick()
        Assert.Equal("are ", Clipboard.GetText)
        Window.pmbox.DeleteToolStripMenuItem.PerformClick()
        Assert.Equal("the meekBlessed ", Pad.Text)
        Window.pmbox.SelectAllToolStripMenuItem.PerformClick()
        Assert.Equal(Pad.TextLength, Pad.SelectionLength)
        Assert.True(Window.pmbox.CutToolStripButton.Enabled)
        Pad.Select(0, 0)
        Assert.False(Window.pmbox.CutToolStripButton.Enabled)
    End Sub

    Public Sub FindGoesBothWaysWithOrWithoutCaseAndReplaceChangesTheFoundWord()
        Dim findDialog = PrayerMachine.My.MyProject.Forms.findDialog
        Dim FindReplace = PrayerMachine.My.MyProject.Forms.FindReplace
        Pad.Text = "Lord, lord, LORD and lord"
        Pad.Select(0, 0)
        Dim find = Function(text As String, matchCase As Boolean, down As Boolean) New Dialogs(Sub(f)
                                                                                                    findDialog.FindText.Text = text
                                                                                                    findDialog.CheckBox1.Checked = matchCase
                                                                                                    findDialog.RadioButtonDown.Checked = down
                                                                                                    findDialog.RadioButtonUp.Checked = Not down
                                                                                                    findDialog.btnFind.PerformClick()
                                                                                                End Sub)
        Using find("LORD", True, True)
            Window.pmbox.FindToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(12, Pad.SelectionStart)
        Using find("lord", False, True)
            Window.pmbox.FindToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(0, Pad.SelectionStart)
        findDialog.CheckBox1.Checked = True
        Window.pmbox.FindNextToolStripMenuItem.PerformClick()
        Assert.Equal(6, Pad.SelectionStart)
        Window.pmbox.FindNextToolStripMenuItem.PerformClick()
        Assert.Equal(21, Pad.SelectionStart)
        Using find("lord", False, False)
            Window.pmbox.FindToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(21, Pad.SelectionStart)
        Using find("Lord", True, False)
            Window.pmbox.FindToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(0, Pad.SelectionStart)

        Pad.Select(0, 0)
        Using New Dialogs(Sub(f)
                              FindReplace.FindText.Text = "LORD"
                              FindReplace.ReplaceText.Text = "God"
                              FindReplace.CheckBox1.Checked = True
                              FindReplace.RadioButtonDown.Checked = True
                              FindReplace.btnFindNext.PerformClick()
                          End Sub)
            Window.pmbox.ReplaceToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal({12, 4}, {Pad.SelectionStart, Pad.SelectionLength})
        Using New Dialogs(Sub(f) FindReplace.btnReplace.PerformClick())
            Window.pmbox.ReplaceToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("Lord, lord, God and lord", Pad.Text)
    End Sub

    Public Sub FontColourBackgroundAndWordWrap()
        Pad.Text = "Selah"
        Pad.SelectAll()
        Using Choose(Sub() Window.pmbox.FontDialog1.Font = New Font("Serif", 15))
            Window.pmbox.FontsToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(15, CInt(Pad.SelectionFont.Size))
        Using Choose(Sub() Window.pmbox.ColorDialog1.Color = Color.Blue)
            Window.pmbox.TextColorToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(Color.Blue.ToArgb, Pad.SelectionColor.ToArgb)
        Using Choose(Sub() Window.pmbox.ColorDialog1.Color = Color.Beige)
            Window.pmbox.BackGroundColorToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(Color.Beige.ToArgb, Pad.BackColor.ToArgb)
        Window.pmbox.btnWordWrap.PerformClick()
        Assert.False(Pad.WordWrap)
        Window.pmbox.btnWordWrap.PerformClick()
        Assert.True(Pad.WordWrap)
        Window.pmbox.Close()
        Assert.False(Window.pmbox.IsDisposed)
    End Sub
End Class
