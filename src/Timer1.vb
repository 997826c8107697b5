Imports System.Timers

Public Class Timer1
    Private Shared aTimer As System.Timers.Timer

    ''' <summary>
    ''' Every 10 seconds, OnTimedEvent writes "OOOOOO" into the selection of the open notepad's
    ''' PMTextPad; the main window is the SynchronizingObject, so the Elapsed handler runs on the UI
    ''' thread.
    ''' </summary>
    Public Shared Sub Main()
        ' Create a timer with a ten second interval.
        aTimer = New System.Timers.Timer(10000)

        ' Hook up the Elapsed event for the timer.  
        AddHandler aTimer.Elapsed, AddressOf OnTimedEvent
        aTimer.Interval = 10000
        aTimer.SynchronizingObject = PrayerMachine

        aTimer.Enabled = True

        GC.KeepAlive(aTimer)
    End Sub
    Private Shared Sub OnTimedEvent(source As Object, e As ElapsedEventArgs)
        PrayerMachine.pmbox.PMTextPad.SelectedText = "OOOOOO"
    End Sub
End Class
