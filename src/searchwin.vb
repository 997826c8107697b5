''' <summary>
''' The search window that PrayerMachine keeps in its field wbpg; nothing opens it yet.
''' </summary>
Public Class searchwin
End Class
