Imports Microsoft.Win32
''' <summary>
''' Pairs the beep event's sound path, held only in memory, with that event's registry key. Callers
''' read and write the key's default value themselves.
''' </summary>
Public Class sndbeep
    Dim m_sndbeep As String
    ''' <summary>
    ''' Created if missing, and opened writable, every time an instance is constructed.
    ''' </summary>
    Dim m_key As RegistryKey = Registry.CurrentUser.CreateSubKey("AppEvents\Schemes\Apps\Prayer Machine\Beep\.Current")
    Public Property SoundPath() As String
        Get
            Return m_sndbeep
        End Get
        Set(ByVal value As String)
            m_sndbeep = value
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
