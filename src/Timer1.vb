Imports System.Timers

Public Class Timer1
    Private Shared aTimer As System.Timers.Timer

    ''' <summary>
    ''' Every 10 seconds, OnTimedEvent creates a new PMbook and writes "OOOOOO" into its PMTextPad
    ''' selection; the Elapsed handler runs on a thread-pool thread since no SynchronizingObject is
    ''' set.
    ''' </summary>
    Public Shared Sub Main()
        ' Create a timer with a ten second interval.
        aTimer = New System.Timers.Timer(10000)

        ' Hook up the Elapsed event for the timer.  
        AddHandler aTimer.Elapsed, AddressOf OnTimedEvent
        aTimer.Interval = 10000

        aTimer.Enabled = True

        GC.KeepAlive(aTimer)
    End Sub
    Private Shared Sub OnTimedEvent(source As Object, e As ElapsedEventArgs)
        Dim bok As New PMbook
        bok.PMTextPad.SelectedText = "OOOOOO"
    End Sub
End Class
