Imports PrayerMachine.PrayerMachineLibrary
Public Class PMbook
    ''' <summary>
    ''' Field held for the life of the form; nothing in the code shown here reads it.
    ''' </summary>
    Dim srch As New TextFinder
    ''' <summary>
    ''' Off-screen browser used only for printing. The pad's plain text is loaded into it as HTML so
    ''' that the browser's own print dialog can be used, because RichTextBox has no print support of
    ''' its own.
    ''' </summary>
    Dim WithEvents wb As New WebBrowser

    ''' <summary>
    ''' Closing is turned into hiding, so the same form instance is kept. The text, the undo history
    ''' and the shared file state are all still there when the window is shown again.
    ''' </summary>
    Private Sub PMbook_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Sets the command buttons for the empty pad before the user can click anything.
    ''' </summary>
    Private Sub PMbook_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        UpdateCommands()
     End Sub
    ''' <summary>
    ''' Sets every command's Enabled state from the pad's current state, and sets it on every copy
    ''' of the command: the toolbar buttons, the Edit drop-down and the right-click menu. It runs on
    ''' load, on every selection change, and after Undo and Redo, because those calls change CanUndo
    ''' and CanRedo without always moving the selection.
    ''' </summary>
    Sub UpdateCommands()
        If PMTextPad.CanUndo = True Then
            UndoToolStripMenuItem.Enabled = True
            UndoToolStripMenuItem1.Enabled = True
        Else
            UndoToolStripMenuItem.Enabled = False
            UndoToolStripMenuItem1.Enabled = False
        End If

        If PMTextPad.CanRedo = True Then
            RedoToolStripMenuItem.Enabled = True
            RedoToolStripMenuItem1.Enabled = True
        Else
            RedoToolStripMenuItem.Enabled = False
            RedoToolStripMenuItem1.Enabled = False
        End If

        ' Only clipboard text is checked, so Paste stays disabled when the clipboard holds only an
        ' image or files.
        If Clipboard.ContainsText = True Then
            PasteToolStripButton.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem1.Enabled = True
        Else
            PasteToolStripButton.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
        End If

        ' For example, dragging over 5 characters gives a SelectionLength of 5, which enables Cut,
        ' Copy and Delete. Clicking somewhere else gives 0 and disables them again. A bare caret
        ' never enables them.
        If PMTextPad.SelectionLength > 0 Then
            CopyToolStripMenuItem.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            CopyToolStripButton.Enabled = True
            CutToolStripMenuItem.Enabled = True
            CutToolStripButton.Enabled = True
            CutToolStripMenuItem1.Enabled = True
            DeleteToolStripMenuItem.Enabled = True
            DeleteToolStripMenuItem1.Enabled = True
        Else
            CopyToolStripMenuItem.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            CopyToolStripButton.Enabled = False
            CutToolStripMenuItem.Enabled = False
            CutToolStripMenuItem1.Enabled = False
            CutToolStripButton.Enabled = False
            DeleteToolStripMenuItem.Enabled = False
            DeleteToolStripMenuItem1.Enabled = False

        End If

    End Sub
    ''' <summary>
    ''' Flips the control's wrap setting and the menu check mark together so that they cannot drift
    ''' apart. The designer starts the check mark as checked, which matches the RichTextBox default
    ''' of WordWrap = True.
    ''' </summary>
    Private Sub btnWordWrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWordWrap.Click
        If btnWordWrap.Checked = True Then
            PMTextPad.WordWrap = False
            btnWordWrap.Checked = False
        Else
            PMTextPad.WordWrap = True
            btnWordWrap.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Saves to the remembered name with no dialog. The file goes into the remembered folder, the
    ''' user's Documents folder until a file is opened or saved elsewhere, and is written as rich
    ''' text with OLE objects left out, or as plain text for a ".txt" file. If no name has been
    ''' remembered yet, the default name "PMSavedText" is put in, so that SaveAsFile offers it in
    ''' the dialog; it is taken out again when nothing was saved there. A failed write leaves the
    ''' pad unsaved.
    ''' </summary>
    Sub SaveFile()
        If PrayerMachine.myPMText.FileName Is Nothing Then
            PrayerMachine.myPMText.FileName = "PMSavedText"
            SaveAsFile()
            If PrayerMachine.myPMText.Saved = False Then PrayerMachine.myPMText.FileName = Nothing
        Else
            Try
                PMTextPad.SaveFile(PrayerMachine.myPMText.FolderName & "\" & PrayerMachine.myPMText.FileName, If(LCase(PrayerMachine.myPMText.Ext) = ".txt", RichTextBoxStreamType.PlainText, RichTextBoxStreamType.RichNoOleObjs))
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Prayer Machine")
                Exit Sub
            End Try
            ' Marking the pad as saved and greying out Save records that the pad matches the disk.
            ' PMTextPad_TextChanged turns both back on at the next edit.
            PrayerMachine.myPMText.Saved = True
            SaveToolStripMenuItem.Enabled = False
            SaveToolStripButton.Enabled = False
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        pmhelp.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Clears the pad, asking first only when the shared Saved flag says there are unsaved edits.
    ''' An answer of Yes saves and then clears, or leaves everything untouched when nothing was
    ''' saved. Cancel leaves everything untouched. Any other answer clears without saving. A cleared
    ''' pad forgets the remembered file name, so that its next Save asks for one.
    ''' </summary>
    Sub NewPad()
        If PrayerMachine.myPMText.Saved = True Then
            PMTextPad.Clear()

        Else
            Dim Result = MsgBox("Save current file before closing?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore, "Prayer Machine Note Pad")
            If Result = MsgBoxResult.Yes Then
                SaveFile()
                If PrayerMachine.myPMText.Saved = False Then Exit Sub
                PMTextPad.Clear()
            ElseIf Result = MsgBoxResult.Cancel Then
                Exit Sub
            Else
                PMTextPad.Clear()
            End If

        End If
        PrayerMachine.myPMText.FileName = Nothing
    End Sub
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, SaveToolStripButton.Click
        SaveFile()
        
    End Sub


    ''' <summary>
    ''' Keeps the Cut, Copy, Delete, Paste, Undo and Redo states current as the caret or the
    ''' selection moves.
    ''' </summary>
    Private Sub PMTextPad_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PMTextPad.SelectionChanged
        UpdateCommands()
     End Sub

    ''' <summary>
    ''' Any change to the text, whether typed, pasted or produced by a command, marks the shared
    ''' note state as unsaved and turns Save back on. Code that sets Saved to True must therefore
    ''' run after any call that changes the text.
    ''' </summary>
    Private Sub PMTextPad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PMTextPad.TextChanged
        SaveToolStripMenuItem.Enabled = True
        SaveToolStripButton.Enabled = True
        PrayerMachine.myPMText.Saved = False
    End Sub
    ''' <summary>
    ''' Asks for a target file, seeding the dialog with the remembered name, extension and folder.
    ''' It writes the whole pad as RichText, or as plain text for a ".txt" file. For example,
    ''' choosing C:\Notes\a.rtf stores the FileName "a.rtf", the FolderName "C:\Notes" and the Ext
    ''' ".rtf" in the shared state for the next Save or Open. A failed write leaves the pad unsaved.
    ''' </summary>
    Sub SaveAsFile()

        SaveFileDialog1.FileName = PrayerMachine.myPMText.FileName
        SaveFileDialog1.DefaultExt = PrayerMachine.myPMText.Ext
        SaveFileDialog1.Filter = "Richtext files|*.rtf|Text files (*.txt)|*.txt"
        SaveFileDialog1.InitialDirectory = PrayerMachine.myPMText.FolderName
        Dim result = SaveFileDialog1.ShowDialog()

        ' Cancelling the dialog leaves the file name, the Saved flag and the Save buttons exactly
        ' as they were.
        If result = Windows.Forms.DialogResult.OK Then
            Try
                PMTextPad.SaveFile(SaveFileDialog1.FileName, If(LCase(System.IO.Path.GetExtension(SaveFileDialog1.FileName)) = ".txt", RichTextBoxStreamType.PlainText, RichTextBoxStreamType.RichText))
                PrayerMachine.myPMText.FileName = System.IO.Path.GetFileName(SaveFileDialog1.FileName)
                PrayerMachine.myPMText.FolderName = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
                PrayerMachine.myPMText.Ext = System.IO.Path.GetExtension(SaveFileDialog1.FileName)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly)
                Exit Sub
            End Try
            SaveToolStripMenuItem.Enabled = False
            SaveToolStripButton.Enabled = False
            PrayerMachine.myPMText.Saved = True
        End If
    End Sub
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveAsFile()
    End Sub
    ''' <summary>
    ''' Offers to save unsaved edits first. Cancel stops before the file dialog is shown, Yes saves
    ''' and stops there when nothing was saved, and any other answer goes on and discards the edits
    ''' once a file is loaded. A ".txt" file is loaded as plain text, any other as rich text.
    ''' </summary>
    Sub OpenPad()
        'open a previous saved file.
        If PrayerMachine.myPMText.Saved = False Then
            Dim Result = MsgBox("Save current file before closing?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore, "Prayer Machine Note Pad")
            If Result = MsgBoxResult.Yes Then
                SaveFile()
                If PrayerMachine.myPMText.Saved = False Then Exit Sub

            ElseIf Result = MsgBoxResult.Cancel Then
                Exit Sub

            End If
        End If
        OpenFileDialog1.FileName = PrayerMachine.myPMText.FileName
        OpenFileDialog1.DefaultExt = PrayerMachine.myPMText.Ext
        OpenFileDialog1.Filter = "Richtext files|*.rtf|Text files (*.txt)|*.txt"
        Dim Result2 = OpenFileDialog1.ShowDialog()

        If Result2 = Windows.Forms.DialogResult.OK Then
            ' Loading replaces the text and so raises TextChanged, which clears Saved. The flag
            ' and the buttons are therefore reset only after the load, at the end of this block.
            PMTextPad.LoadFile(OpenFileDialog1.FileName, If(LCase(System.IO.Path.GetExtension(OpenFileDialog1.FileName)) = ".txt", RichTextBoxStreamType.PlainText, RichTextBoxStreamType.RichText))
            PrayerMachine.myPMText.FileName = System.IO.Path.GetFileName(OpenFileDialog1.FileName)
            PrayerMachine.myPMText.FolderName = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            PrayerMachine.myPMText.Ext = System.IO.Path.GetExtension(OpenFileDialog1.FileName)

            SaveToolStripMenuItem.Enabled = False
            SaveToolStripButton.Enabled = False
            PrayerMachine.myPMText.Saved = True

        End If
    End Sub
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        OpenPad()
    End Sub


    ''' <summary>
    ''' Undo may change both CanUndo and CanRedo, so the command states are recomputed right after
    ''' it.
    ''' </summary>
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click, UndoToolStripMenuItem1.Click

        PMTextPad.Undo()
        UpdateCommands()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click, CutToolStripButton.Click, CutToolStripMenuItem1.Click
        PMTextPad.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click, CopyToolStripButton.Click, CopyToolStripMenuItem1.Click
        PMTextPad.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click, PasteToolStripMenuItem1.Click, PasteToolStripButton.Click
        PMTextPad.Paste()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click, DeleteToolStripMenuItem1.Click
        ' Writing an empty string over the selection removes the selected text and leaves the
        ' caret where the selection was.
        PMTextPad.SelectedText = ""
    End Sub

    ''' <summary>
    ''' Starts a search from the find dialog and uses the current selection as the default search
    ''' text. The dialog's CheckBox1 adds MatchCase and RadioButtonDown chooses forward or Reverse.
    ''' RichTextBox.Find selects the first match it finds and returns its index, or -1 with the
    ''' selection unchanged when there is no match. The returned index is not used here.
    ''' </summary>
    Sub goFind()
        findDialog.FindText.Text = PMTextPad.SelectedText
        Dim Result = findDialog.ShowDialog()

        If Result = Windows.Forms.DialogResult.OK Then
            If findDialog.CheckBox1.Checked = True Then
                If findDialog.RadioButtonDown.Checked = True Then
                    PMTextPad.Find(findDialog.FindText.Text, RichTextBoxFinds.MatchCase)

                Else
                    PMTextPad.Find(findDialog.FindText.Text, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.Reverse)
                    
                End If
            Else
                If findDialog.RadioButtonDown.Checked = True Then
                    PMTextPad.Find(findDialog.FindText.Text)
                Else
                    PMTextPad.Find(findDialog.FindText.Text, RichTextBoxFinds.Reverse)

                End If
            End If
        Else
            Exit Sub

        End If
    End Sub
    ''' <summary>
    ''' Repeats the last search from the find dialog without showing the dialog again. It reads the
    ''' dialog's text, its case option and its direction as they were last left.
    ''' </summary>
    Sub goFindNext()
        If findDialog.CheckBox1.Checked = True Then
            If findDialog.RadioButtonDown.Checked = True Then
                ' Starting at the end of the current match skips over it. For example, a match at
                ' index 10 with length 4 makes the next search start at index 14.
                PMTextPad.Find(findDialog.FindText.Text, PMTextPad.SelectionStart + PMTextPad.SelectionLength, RichTextBoxFinds.MatchCase)
            Else
                ' Backward searches look through the text before the current selection, from its end
                ' back, so the match nearest before the selection is found.
                PMTextPad.Find(findDialog.FindText.Text, 0, PMTextPad.SelectionStart, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.Reverse)

            End If
        Else
            If findDialog.RadioButtonDown.Checked = True Then
                PMTextPad.Find(findDialog.FindText.Text, PMTextPad.SelectionStart + PMTextPad.SelectionLength, RichTextBoxFinds.None)
            Else
                PMTextPad.Find(findDialog.FindText.Text, 0, PMTextPad.SelectionStart, RichTextBoxFinds.Reverse)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Works like goFindNext, but reads the search text, the case option and the direction from the
    ''' FindReplace dialog instead of the find dialog.
    ''' </summary>
    Sub frtext()
       If FindReplace.CheckBox1.Checked = True Then
            If FindReplace.RadioButtonDown.Checked = True Then
                PMTextPad.Find(FindReplace.FindText.Text, PMTextPad.SelectionStart + PMTextPad.SelectionLength, RichTextBoxFinds.MatchCase)
            Else
                PMTextPad.Find(FindReplace.FindText.Text, 0, PMTextPad.SelectionStart, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.Reverse)

            End If
        Else
            If FindReplace.RadioButtonDown.Checked = True Then
                PMTextPad.Find(FindReplace.FindText.Text, PMTextPad.SelectionStart + PMTextPad.SelectionLength, RichTextBoxFinds.None)
            Else
                PMTextPad.Find(FindReplace.FindText.Text, 0, PMTextPad.SelectionStart, RichTextBoxFinds.Reverse)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Replaces only when something is selected, which is normally the match left by frtext. With
    ''' only a caret, nothing is inserted.
    ''' </summary>
    Sub FindReplaceText()
        If PMTextPad.SelectionLength > 0 Then
            PMTextPad.SelectedText = FindReplace.ReplaceText.Text
        End If
    End Sub

    ''' <summary>
    ''' Applies the colour to the whole control's background, not just to the selection, and changes
    ''' nothing if the dialog is cancelled.
    ''' </summary>
    Private Sub BackGroundColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackGroundColorToolStripMenuItem.Click
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PMTextPad.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub FindToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindToolStripMenuItem.Click, FindToolStripMenuItem1.Click
        goFind()

    End Sub

    Private Sub FindNextToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindNextToolStripMenuItem.Click, FindNextToolStripMenuItem1.Click
        goFindNext()
    End Sub

    ''' <summary>
    ''' Applies the font only to the selection, or to the text typed next at the caret. Text
    ''' elsewhere keeps its own font.
    ''' </summary>
    Private Sub FontsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontsToolStripMenuItem.Click, FontsToolStripMenuItem1.Click
        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PMTextPad.SelectionFont = FontDialog1.Font
        End If
    End Sub

    ''' <summary>
    ''' Colours only the selection, or the text typed next at the caret.
    ''' </summary>
    Private Sub TextColorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextColorToolStripMenuItem.Click, TextColorToolStripMenuItem1.Click
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PMTextPad.SelectionColor = ColorDialog1.Color
        End If
        
    End Sub

    ''' <summary>
    ''' Recomputes the command states after Redo, for the same reason as after Undo.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click, RedoToolStripMenuItem1.Click
        PMTextPad.Redo()
        UpdateCommands()
    End Sub

    ''' <summary>
    ''' Each opening of the FindReplace dialog performs one action, chosen by its result. OK finds
    ''' the next match and Yes replaces the current selection. Replacing therefore usually takes two
    ''' passes: one to find and select the match, then one to replace it.
    ''' </summary>
    Private Sub ReplaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceToolStripMenuItem.Click
        Dim Result = FindReplace.ShowDialog()
        If Result = Windows.Forms.DialogResult.OK Then
            frtext()
        ElseIf Result = Windows.Forms.DialogResult.Yes Then
            FindReplaceText()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click, SelectAllToolStripMenuItem1.Click
        PMTextPad.SelectAll()
    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click, NewToolStripMenuItem.Click
        NewPad()
    End Sub


    ''' <summary>
    ''' Only the plain Text is handed to the browser, so fonts and colours are not printed. It is
    ''' escaped as HTML, so "&lt;" and "&amp;" print as typed, and line feeds become HTML line
    ''' breaks: for example, "Amen\nPeace" is printed as two lines, "Amen" and "Peace". The print
    ''' dialog opens in wb_DocumentCompleted, once the browser has loaded the page.
    ''' </summary>
    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        wb.DocumentText = System.Net.WebUtility.HtmlEncode(PMTextPad.Text).Replace(vbLf, "<br />")
    End Sub

    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        wb.ShowPrintDialog()
    End Sub

End Class
