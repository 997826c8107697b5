Partial Public Class PrayerMachine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Being Shared, one PMSound instance serves every form through PrayerMachine.Sound; it is
    ''' created before the class's shared members are first used or its first instance is
    ''' constructed, and it is never recreated.
    ''' </summary>
    Public Shared Sound As New PMSound

End Class
