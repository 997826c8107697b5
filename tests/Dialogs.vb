''' <summary>
''' Answers the modal windows the program opens while a job runs (its MsgBox prompts and dialogs),
''' so that a test never waits on one, and keeps what each of them said. A failure while answering
''' closes the window and is thrown again when the Dialogs is disposed.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly respond As Action(Of Form)
    Private ReadOnly handled As New List(Of Form)
    Private failure As Exception
    Private WithEvents tick As New Timer With {.Interval = 50}

    ''' <summary>
    ''' Each message box is closed with the given answer.
    ''' </summary>
    Public Sub New(ByVal answer As DialogResult)
        Me.New(Sub(f) f.DialogResult = answer)
    End Sub

    Public Sub New(ByVal respond As Action(Of Form))
        Me.respond = respond
        tick.Start()
    End Sub

    Private Sub tick_Tick(sender As Object, e As EventArgs) Handles tick.Tick
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible AndAlso Not handled.Contains(x)).ToList
            handled.Add(f)
            AddHandler f.VisibleChanged, Sub() If Not f.Visible Then handled.Remove(f)
            Dim message = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Seen.Add(If(message Is Nothing, f.Text, CStr(message.GetValue(f))))
            Try
                respond(f)
            Catch ex As Exception
                failure = If(failure, ex)
                f.DialogResult = DialogResult.Cancel
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Answers a file dialog with the path, through its own file name box and button.
    ''' </summary>
    Public Shared Function FileName(ByVal path As String) As Dialogs
        Return New Dialogs(Sub(f)
                               f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                               f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                           End Sub)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        tick.Dispose()
        If failure IsNot Nothing Then Throw New Exception("While answering a dialog", failure)
    End Sub
End Class
