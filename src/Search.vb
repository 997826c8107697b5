Imports PrayerMachine.PrayerMachineLibrary
Public Class search
    Private pmkey As New PMConfig
    ''' <summary>
    ''' Like the other settings classes, each search object reads its four values once from the
    ''' Search key when it is built and returns them from these fields afterwards.
    ''' </summary>
    Private c_MatchCase As Boolean = CBool(pmkey.Search.GetValue("MatchCase"))

    Private c_MatchPhrase As Boolean = CBool(pmkey.Search.GetValue("MatchPhrase"))

    Private c_MatchWord As Boolean = CBool(pmkey.Search.GetValue("MatchWord"))

    ''' <summary>
    ''' A missing value gives 0, and a non-numeric one makes construction throw.
    ''' </summary>
    Private c_SearchCategory As Integer = CInt(pmkey.Search.GetValue("SearchCategory"))

    Property MatchCase As Boolean
        Get
            Return c_MatchCase
        End Get
        Set(ByVal value As Boolean)
            c_MatchCase = value
            ' The three match flags are stored as 1 or 0, so the CBool reads above turn them back
            ' into True or False.
            If c_MatchCase = True Then pmkey.Search.SetValue("MatchCase", 1) Else pmkey.Search.SetValue("MatchCase", 0)
        End Set
    End Property

    Property MatchPhrase As Boolean
        Get
            Return c_MatchPhrase
        End Get
        Set(ByVal value As Boolean)
            c_MatchPhrase = value
            If c_MatchPhrase = True Then pmkey.Search.SetValue("MatchPhrase", 1) Else pmkey.Search.SetValue("MatchPhrase", 0)
        End Set
    End Property

    Property MatchWord As Boolean
        Get
            Return c_MatchWord
        End Get
        Set(ByVal value As Boolean)
            c_MatchWord = value
            If c_MatchWord = True Then pmkey.Search.SetValue("MatchWord", 1) Else pmkey.Search.SetValue("MatchWord", 0)
        End Set
    End Property

    Property SearchCategory As Integer
        Get
            Return c_SearchCategory
        End Get
        Set(ByVal value As Integer)
            c_SearchCategory = value
            ' Written straight through; any Integer is accepted, and there is no range check here.
            pmkey.Search.SetValue("SearchCategory", c_SearchCategory)
        End Set
    End Property

End Class
