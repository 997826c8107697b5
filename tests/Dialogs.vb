''' <summary>
''' Answers the modal windows the program opens while a job runs (its MsgBox prompts and dialogs),
''' so that a test never waits on one, and keeps what each of them said.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly respond As Action(Of Form)
    Private ReadOnly handled As New List(Of Form)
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
            Dim message = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Seen.Add(If(message Is Nothing, f.Text, CStr(message.GetValue(f))))
            respond(f)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tick.Dispose()
    End Sub
End Class
