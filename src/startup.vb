Imports Microsoft.Win32
''' <summary>
''' Pairs the startup event's sound path, held only in memory, with that event's registry key.
''' Assigning SoundPath never writes to the registry by itself.
''' </summary>
Public Class startup
    Dim m_sndfile As String
    ''' <summary>
    ''' Created if missing, and opened writable, whenever an instance is built.
    ''' </summary>
    Dim m_key As RegistryKey = Registry.CurrentUser.CreateSubKey("AppEvents\Schemes\Apps\Prayer Machine\Startup PrayerMachine\.Current")

    Public Property SoundPath() As String
        Get
            Return m_sndfile
        End Get
        Set(ByVal value As String)
            m_sndfile = value
        End Set
    End Property

    Public Property Key() As Microsoft.Win32.RegistryKey
        Get
            Return m_key
        End Get
        Set(ByVal value As Microsoft.Win32.RegistryKey)
            m_key = value
        End Set
    End Property
End Class
