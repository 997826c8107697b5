Imports PrayerMachine.PrayerMachineLibrary
Public Class installed
    Private pmkey As New PMConfig
    Private i_iDate As Date = CDate(pmkey.Installed.GetValue("iDate"))

    Private i_Thanks As Integer = CInt(pmkey.Installed.GetValue("Thanks"))

    ''' <summary>
    ''' The field behind PMCode; a missing stored value gives 0, and a non-numeric one makes
    ''' construction throw.
    ''' </summary>
    Private i_pmkey As Integer = CInt(pmkey.Installed.GetValue("PMCode"))

    Private _DbType As String = CStr(pmkey.Installed.GetValue("DbType"))

    ''' <summary>
    ''' Typed Object but backed by an Integer: the getter returns a boxed Integer, and the setter
    ''' converts with CInt, so a value that cannot become an Integer throws before anything is
    ''' stored.
    ''' </summary>
    Property Thanks As Object
        Get
            Return i_Thanks
        End Get
        Set(ByVal value As Object)
            i_Thanks = CInt(value)
            pmkey.Installed.SetValue("Thanks", i_Thanks)
        End Set
    End Property

    Property PMCode As Object
        Get
            Return i_pmkey
        End Get
        Set(ByVal value As Object)
            i_pmkey = CInt(value)
            pmkey.Installed.SetValue("PMCode", i_pmkey)
        End Set
    End Property

    Property iDate As DateTime
        Get
            Return i_iDate
        End Get
        Set(ByVal value As DateTime)
            i_iDate = value
            ' The setter writes the DateTime as given, while construction reads it back through
            ' CDate.
            pmkey.Installed.SetValue("iDate", i_iDate)
        End Set
    End Property

    Property DbType As String
        Get
            Return _DbType
        End Get
        Set(ByVal value As String)
            _DbType = value
            pmkey.Installed.SetValue("DbType", _DbType)
        End Set
    End Property


End Class
