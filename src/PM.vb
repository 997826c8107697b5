Public Class PM
    ''' <summary>
    ''' Creating a PM creates all six settings objects at once, and each of them reads its whole
    ''' section of the store during its own construction.
    ''' </summary>
    Private pm_config As New config
    Property Config() As config
        Get
            Return pm_config
        End Get
        Set(ByVal Value As config)
            ' Replacing a section only swaps the object held here; nothing is written to the
            ' store, because writes happen only in each section's own property setters.
            pm_config = Value
        End Set
    End Property

    Private pm_search As New search
    Property Search() As search
        Get
            Return pm_search
        End Get
        Set(ByVal Value As search)
            pm_search = Value
        End Set
    End Property

    Private pm_calendar As New pmcalendar
    Property Calendar() As pmcalendar
        Get
            Return pm_calendar
        End Get
        Set(ByVal Value As pmcalendar)
            pm_calendar = Value
        End Set
    End Property
    ''' <summary>
    ''' Each section object keeps its own cached values, so two PM instances can disagree after one
    ''' of them sets a property.
    ''' </summary>
    Private pm_Favorite As New favorite
    Property Favorite() As favorite
        Get
            Return pm_Favorite
        End Get
        Set(ByVal Value As favorite)
            pm_Favorite = Value
        End Set
    End Property

    Private pm_Installed As New installed
    Property Installed() As installed
        Get
            Return pm_Installed
        End Get
        Set(ByVal Value As installed)
            pm_Installed = Value
        End Set
    End Property

    Private pm_Registration As New Registration
    Public Property Registration() As Registration
        Get
            Return pm_Registration
        End Get
        Set(ByVal Value As Registration)
            pm_Registration = Value
        End Set
    End Property

End Class
