' Exercises the notepad form held by the main window: text copied into it from the verse, chapter
' and verse-of-the-day views, saving and opening files, the prompt for unsaved text, editing
' commands, find and replace, and font, colour and wrap settings. Dialogs the pad opens are
' answered through Dialogs scopes, whose callbacks fill in and confirm each form. The pad's file
' name, folder and Saved flag carry over from one test to the next, so several tests set them
' first. Selections made in code go through Pick so the pad reacts as it would to the mouse.
Imports PrayerMachine

''' <summary>
''' The notepad (PMbook), filled from the views, with its files, edits, search and formats.
''' </summary>
Public Class NotepadTests
    Private ReadOnly Property Pad As RichTextBox
        Get
            ' The pad is the RichTextBox inside the main window's pmbox form, so every assertion
            ' reads the same control the program writes to.
            Return Window.pmbox.PMTextPad
        End Get
    End Property

    ''' <summary>
    ''' The pad's text with Mono's line ends made plain.
    ''' </summary>
    Private ReadOnly Property Text As String
        Get
            ' Expected strings below therefore join lines with vbLf alone, as in "35: Jesus wept."
            ' & vbLf.
            Return Pad.Text.Replace(vbCr, "")
        End Get
    End Property

    ''' <summary>
    ''' Answers a font or colour dialog as the reader would: the choice is made in it, then OK.
    ''' </summary>
    Private Function Choose(ByVal choice As Action(Of Form)) As Dialogs
        ' The callback first lets the choice change the dialog, then finds the button captioned
        ' "OK" and clicks it, so the dialog closes with its OK result and the pad applies the
        ' choice.
        Return New Dialogs(Sub(f)
                               choice(f)
                               f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                           End Sub)
    End Function

    ''' <summary>
    ''' Selects in the pad and raises its SelectionChanged, as a selection by mouse does (Mono raises
    ''' none for Select).
    ''' </summary>
    Private Sub Pick(ByVal start As Integer, ByVal length As Integer)
        Pad.Select(start, length)
        ' Raise calls the pad's private handler with pmbox as sender, bringing selection-dependent
        ' toolbar state, such as the cut button checked at the end of the edit test, up to date.
        Raise(Window.pmbox, "PMTextPad_SelectionChanged")
    End Sub

    Public Sub TheViewsAreCopiedIntoThePad()
        ' Clearing first makes the pad's whole text predictable: the copied verse, then its
        ' reference in parentheses, each on its own line.
        Pad.Clear()
        LookUp("John", 11, 35)
        Window.ToolStripButton1.PerformClick()
        Window.CopyVerse.PerformClick()
        Assert.True(Window.pmbox.Visible)
        Assert.Equal("35: Jesus wept." & vbLf & "(John 11 V 35)" & vbLf, Text)
        ' Copying a selection from the chapter appends just the five selected characters right
        ' after the previous line end.
        Window.RichTextBox1.Select(Window.RichTextBox1.Text.IndexOf("Jesus wept"), 5)
        Window.CopyToPMbook.PerformClick()
        Assert.EndsWith(")" & vbLf & "Jesus", Text)
        Window.btnPanelview.PerformClick()
        Window.copyvod.PerformClick()
        Assert.EndsWith("(" & Window.lblShowverse.Text & ")" & vbLf, Text)
        ' Editing the chapter text replaces the pad with the whole chapter and takes the file name
        ' from the navigation label without its "Daily Scriptures: " prefix.
        Window.btnEditText.PerformClick()
        Assert.Equal(Window.RichTextBox1.Text, Pad.Text)
        Assert.Equal(Replace(Window.lblchapternav.Text, "Daily Scriptures: ", ""), Window.myPMText.FileName)
    End Sub

    Public Sub PadsAreSavedOpenedAndStartedAnew()
        Dim documents = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' A file name without a folder is saved into Documents, and a finished save disables the
        ' Save button.
        Pad.Text = "Amen"
        Window.myPMText.FileName = "prayer.rtf"
        Window.pmbox.SaveToolStripButton.PerformClick()
        Assert.Contains("Amen", IO.File.ReadAllText(IO.Path.Combine(documents, "prayer.rtf")))
        Assert.False(Window.pmbox.SaveToolStripButton.Enabled)

        Dim copy = IO.Path.Combine(documents, "copy.rtf")
        Pad.Text = "Peace"
        ' Dialogs.FileName answers the save dialog with the given path; Save As then adopts its
        ' file name and extension.
        Using Dialogs.FileName(copy)
            Window.pmbox.SaveAsToolStripMenuItem.PerformClick()
        End Using
        Assert.Contains("Peace", IO.File.ReadAllText(copy))
        Assert.Equal({"copy.rtf", ".rtf"}, {Window.myPMText.FileName, Window.myPMText.Ext})

        Using Dialogs.FileName(IO.Path.Combine(documents, "prayer.rtf"))
            Window.pmbox.OpenToolStripButton.PerformClick()
        End Using
        ' Trim allows for line ends added when the saved file is read back into the pad.
        Assert.Equal("Amen", Pad.Text.Trim)
        ' The text was just loaded from disk, so New clears it without asking.
        Window.pmbox.NewToolStripButton.PerformClick()
        Assert.Empty(Pad.Text)

        Pad.Text = "unsaved"
        ' With unsaved text New asks first; Cancel keeps the text, while No discards it without
        ' saving.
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

    Public Sub FilesKeepTheirFolderAndTypeAndUnsavedTextIsKept()
        Dim documents = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Dim psalm = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(documents, "notes")).FullName, "psalm.txt")
        IO.File.WriteAllText(psalm, "The LORD is my shepherd;" & vbLf & "I shall not want.")
        ' Marking the pad saved keeps the unsaved-text prompt from coming before the file dialog.
        Window.myPMText.Saved = True
        Using Dialogs.FileName(psalm)
            Window.pmbox.OpenToolStripButton.PerformClick()
        End Using
        ' The file holds bare vbLf line ends; TrimEnd drops any line end added at the end on
        ' loading.
        Assert.Equal("The LORD is my shepherd;" & vbLf & "I shall not want.", Text.TrimEnd(vbLf))
        Pad.Text = "Goodness and mercy"
        ' Save writes back into the folder the file was opened from, so no psalm.txt appears in
        ' Documents.
        Window.pmbox.SaveToolStripButton.PerformClick()
        Assert.Equal("Goodness and mercy", IO.File.ReadAllText(psalm).Trim)
        Assert.False(IO.File.Exists(IO.Path.Combine(documents, "psalm.txt")))
        ' Printing is only run here; nothing about its output is checked.
        Window.pmbox.PrintToolStripButton.PerformClick()

        Window.pmbox.NewToolStripButton.PerformClick()
        Pad.Text = "Selah"
        ' Only the pad's own prompt, titled "Prayer Machine Note Pad", is answered Yes and every
        ' other dialog is cancelled; three dialogs appear in all, the text stays in the pad and
        ' psalm.txt keeps its earlier contents.
        Using d As New Dialogs(Sub(f) f.DialogResult = If(f.Text = "Prayer Machine Note Pad", DialogResult.Yes, DialogResult.Cancel))
            Window.pmbox.SaveToolStripButton.PerformClick()
            Window.pmbox.NewToolStripButton.PerformClick()
            Assert.Equal(3, d.Seen.Count)
        End Using
        Assert.Equal("Selah", Text)
        Assert.Equal("Goodness and mercy", IO.File.ReadAllText(psalm).Trim)

        ' Pointing the folder at one that does not exist makes the save fail; its message is
        ' answered OK and the Save button stays enabled because the text is still unsaved.
        Window.myPMText.FileName = "psalm.rtf"
        Window.myPMText.FolderName = IO.Path.Combine(documents, "no such folder")
        Using New Dialogs(DialogResult.OK)
            Window.pmbox.SaveToolStripButton.PerformClick()
        End Using
        Assert.True(Window.pmbox.SaveToolStripButton.Enabled)
        Using d As New Dialogs(Sub(f)
                                   ' Forms without a combo box, the messages, are closed with OK;
                                   ' the save dialog gets a path under /proc, where no file can be
                                   ' created, so this save fails too and two dialogs are seen.
                                   If Not f.Controls.OfType(Of ComboBox).Any Then f.DialogResult = DialogResult.OK : Return
                                   f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = "/proc/amen.rtf"
                                   f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                               End Sub)
            Window.pmbox.SaveAsToolStripMenuItem.PerformClick()
            Assert.Equal(2, d.Seen.Count)
        End Using
        Assert.True(Window.pmbox.SaveToolStripButton.Enabled)
        ' A .txt target is written as plain text, so the file holds just "Selah".
        Dim amen = IO.Path.Combine(documents, "amen.txt")
        Using Dialogs.FileName(amen)
            Window.pmbox.SaveAsToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("Selah", IO.File.ReadAllText(amen).Trim)
    End Sub

    Public Sub EditsAreUndoneRedoneCutCopiedPastedAndDeleted()
        Pad.Clear()
        ' Setting SelectedText in an empty pad inserts the text at the caret.
        Pad.SelectedText = "Blessed are the meek"
        ' Cutting "Blessed " puts it on the clipboard, so the paste at the end appends it after
        ' "meek" with no space between.
        Pick(0, 8)
        Window.pmbox.CutToolStripButton.PerformClick()
        Assert.Equal("are the meek", Pad.Text)
        Window.pmbox.UndoToolStripMenuItem.PerformClick()
        Assert.Equal("Blessed are the meek", Pad.Text)
        Window.pmbox.RedoToolStripMenuItem.PerformClick()
        Assert.Equal("are the meek", Pad.Text)
        Pick(Pad.TextLength, 0)
        Window.pmbox.PasteToolStripButton.PerformClick()
        Assert.StartsWith("are the meekBlessed ", Pad.Text)
        Pick(0, 4)
        Window.pmbox.CopyToolStripButton.PerformClick()
        Assert.Equal("are ", Clipboard.GetText)
        ' Delete removes the still-selected "are " from the start.
        Window.pmbox.DeleteToolStripMenuItem.PerformClick()
        Assert.StartsWith("the meekBlessed ", Pad.Text)
        ' SelectAll selects the whole pad and, with text selected, the cut button is enabled; an
        ' empty selection disables it again.
        Window.pmbox.SelectAllToolStripMenuItem.PerformClick()
        Assert.Equal(Text, Pad.SelectedText.Replace(vbCr, ""))
        Assert.True(Window.pmbox.CutToolStripButton.Enabled)
        Pick(0, 0)
        Assert.False(Window.pmbox.CutToolStripButton.Enabled)
    End Sub

    ''' <summary>
    ''' Mono's RichTextBox.Find returns where the text stands but does not select it, so a found
    ''' word is not seen here; what the dialogs are offered and hand back is.
    ''' </summary>
    Public Sub FindOffersTheSelectionAndReplaceChangesTheSelectedWord()
        ' These are the My.Forms default instances, the same forms the pad's menu items open, so
        ' the callbacks can fill and press their controls.
        Dim findDialog = PrayerMachine.My.MyProject.Forms.findDialog
        Dim FindReplace = PrayerMachine.My.MyProject.Forms.FindReplace
        Pad.Text = "Lord, lord, LORD and lord"
        ' "Lord, " and "lord, " take six characters each, so the upper-case "LORD" starts at 12
        ' and spans 4, and the find dialog is expected to offer it.
        Pad.Select(12, 4)
        Dim offered As String = Nothing
        Using New Dialogs(Sub(f)
                              offered = findDialog.FindText.Text
                              findDialog.CheckBox1.Checked = True
                              ' Choosing search upward must clear the down option, as the
                              ' assertion after the dialog checks.
                              findDialog.RadioButtonUp.Checked = True
                              findDialog.btnFind.PerformClick()
                          End Sub)
            Window.pmbox.FindToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("LORD", offered)
        Assert.False(findDialog.RadioButtonDown.Checked)
        ' Find Next runs without any check on where it lands.
        Window.pmbox.FindNextToolStripMenuItem.PerformClick()

        ' Replace changes only the selected word, LORD at 12, turning the text into "Lord, lord,
        ' God and lord".
        Using New Dialogs(Sub(f)
                              FindReplace.ReplaceText.Text = "God"
                              FindReplace.btnReplace.PerformClick()
                          End Sub)
            Window.pmbox.ReplaceToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("Lord, lord, God and lord", Text)
        ' With nothing selected Replace leaves the text as it is, and cancelling with "Lord"
        ' selected changes nothing either, as the final assertion confirms.
        Pad.Select(0, 0)
        Using New Dialogs(Sub(f) FindReplace.btnReplace.PerformClick())
            Window.pmbox.ReplaceToolStripMenuItem.PerformClick()
        End Using
        Pad.Select(0, 4)
        Using New Dialogs(Sub(f) FindReplace.btnCancel.PerformClick())
            Window.pmbox.ReplaceToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("Lord, lord, God and lord", Text)
    End Sub

    Public Sub FontColourBackgroundAndWordWrap()
        Pad.Text = "Selah"
        Pad.SelectAll()
        ' The font dialog's first list box is taken to be the size list and set to exactly "16".
        Using Choose(Sub(f) f.Controls.OfType(Of ListBox).First.SelectedIndex = f.Controls.OfType(Of ListBox).First.FindStringExact("16"))
            Window.pmbox.FontsToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(16, CInt(Pad.SelectionFont.Size))
        ' The callback sets the pad's ColorDialog1 directly before OK; text colour goes to the
        ' selection, background colour to the whole box.
        Using Choose(Sub(f) Window.pmbox.ColorDialog1.Color = Color.Blue)
            Window.pmbox.TextColorToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(Color.Blue.ToArgb, Pad.SelectionColor.ToArgb)
        Using Choose(Sub(f) Window.pmbox.ColorDialog1.Color = Color.Beige)
            Window.pmbox.BackGroundColorToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(Color.Beige.ToArgb, Pad.BackColor.ToArgb)
        ' Each click flips WordWrap.
        Window.pmbox.btnWordWrap.PerformClick()
        Assert.False(Pad.WordWrap)
        Window.pmbox.btnWordWrap.PerformClick()
        Assert.True(Pad.WordWrap)
        ' Closing the pad hides it instead of disposing it, so later tests can still use the same
        ' pmbox.
        Window.pmbox.Close()
        Assert.False(Window.pmbox.IsDisposed)
    End Sub
End Class
