Imports Microsoft.Win32
Public Class PMSound
    ''' <summary>
    ''' Opened, and created if absent, under the current user's hive each time a PMSound is
    ''' constructed. The constructor and IsOn share it to read and write the SoundOn value.
    ''' </summary>
    Dim s_config As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\Ixleza Micro Tech\Crown Glory\PrayerMachine\config")
    ''' <summary>
    ''' Building a RegKeys builds all six event holders, and each opens its own event key. So a new
    ''' PMSound has seven registry keys open.
    ''' </summary>
    Dim m_keyval As New RegKeys
    ''' <summary>
    ''' Used only when the registry has no SoundOn value yet. It is then written back as the first
    ''' stored setting.
    ''' </summary>
    Dim m_on As Boolean = True

    Public Sub New()
        ' Writing the default when the value is missing means later runs always take the read
        ' branch. SetValue stores a Boolean as its text, "True" or "False", and CBool turns that
        ' text back into a Boolean. Any other text in the value makes CBool throw.
        If s_config.GetValue("SoundOn") IsNot Nothing Then
            m_on = CBool(s_config.GetValue("SoundOn"))
        Else
            s_config.SetValue("SoundOn", m_on)
        End If
    End Sub

    ''' <summary>
    ''' Copies each event key's default value into that holder's SoundPath, and writes nothing back.
    ''' On a new profile no default value is set yet, so GetValue gives Nothing and SoundPath stays
    ''' Nothing. Call LoadSoundDefault first to fill it.
    ''' </summary>
    Public Sub LoadSounds()

        ' One variable is reused for all six keys. Each block reassigns it before reading, so no
        ' key leaks into the next block.
        Dim keyitem As RegistryKey = m_keyval.Startup.Key

        '-----------------------
        ' Startup Sound
        '-----------------------
        m_keyval.Startup.SoundPath = CStr(keyitem.GetValue(""))

        '-----------------------
        ' ExitSound
        '-----------------------
        keyitem = m_keyval.ExitPM.Key
        m_keyval.ExitPM.SoundPath = CStr(keyitem.GetValue(""))

        '--------------------------------------------------------
        ' ChapterAlert Sound
        '--------------------------------------------------------
        keyitem = m_keyval.ChapterAlert.Key
        m_keyval.ChapterAlert.SoundPath = CStr(keyitem.GetValue(""))

        '--------------------------------------------------------
        ' VerseAlert Sound
        '--------------------------------------------------------
        keyitem = m_keyval.VerseAlert.Key
        m_keyval.VerseAlert.SoundPath = CStr(keyitem.GetValue(""))

        '--------------------------------------------------------
        ' Beep Sound
        '--------------------------------------------------------
        keyitem = m_keyval.Beep.Key
        m_keyval.Beep.SoundPath = CStr(keyitem.GetValue(""))

        '--------------------------------------------------------
        ' FailedAlert Sound
        '--------------------------------------------------------
        keyitem = m_keyval.FailedAlert.Key
        m_keyval.FailedAlert.SoundPath = CStr(keyitem.GetValue(""))

    End Sub

    ''' <summary>
    ''' Points every event at a bundled file in the sounds folder beside the executable. Both the
    ''' in-memory path and the registry are overwritten, which replaces any sound the user picked.
    ''' For example, StartupPath "C:\App" gives "C:\App\sounds\login.wav".
    ''' </summary>
    Public Sub LoadSoundDefault()
        '-----------------------
        ' Startup Sound
        '-----------------------
        Dim keyitem As RegistryKey = m_keyval.Startup.Key

        m_keyval.Startup.SoundPath = Application.StartupPath & "\sounds\login.wav"
        ' The empty name writes the key's default value, the same value LoadSounds reads. The
        ' memory copy and the registry stay equal.
        keyitem.SetValue("", m_keyval.Startup.SoundPath)

        '-----------------------
        ' ExitSound
        '-----------------------
        keyitem = m_keyval.ExitPM.Key

        m_keyval.ExitPM.SoundPath = Application.StartupPath & "\sounds\logout.wav"
        keyitem.SetValue("", m_keyval.ExitPM.SoundPath)

        '--------------------------------------------------------
        ' Beep Alert Sound
        '--------------------------------------------------------
        keyitem = m_keyval.Beep.Key

        m_keyval.Beep.SoundPath = Application.StartupPath & "\sounds\gone.wav"
        keyitem.SetValue("", m_keyval.Beep.SoundPath)

        '--------------------------------------------------------
        ' ChapterAlert Sound
        '--------------------------------------------------------
        keyitem = m_keyval.ChapterAlert.Key

        m_keyval.ChapterAlert.SoundPath = Application.StartupPath & "\sounds\visit.wav"
        keyitem.SetValue("", m_keyval.ChapterAlert.SoundPath)

        '--------------------------------------------------------
        ' VerseAlert Sound
        '--------------------------------------------------------
        keyitem = m_keyval.VerseAlert.Key

        m_keyval.VerseAlert.SoundPath = Application.StartupPath & "\sounds\chat.wav"
        keyitem.SetValue("", m_keyval.VerseAlert.SoundPath)

        '--------------------------------------------------------
        ' FailedAlert Alert Sound
        '--------------------------------------------------------
        keyitem = m_keyval.FailedAlert.Key

        m_keyval.FailedAlert.SoundPath = Application.StartupPath & "\sounds\fail.wav"
        keyitem.SetValue("", m_keyval.FailedAlert.SoundPath)

    End Sub 'LoadSoundDefault

    ''' <summary>
    ''' Setting a new RegKeys sends both load methods to that holder's keys from the next call on.
    ''' </summary>
    Public Property RegKey() As RegKeys
        Get
            Return m_keyval
        End Get
        Set(ByVal value As RegKeys)
            m_keyval = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the cached value and never rereads the registry. It reflects the
    ''' constructor's read or the last set.
    ''' </summary>
    Public Property IsOn() As Boolean
        Get
            Return m_on
        End Get
        Set(ByVal value As Boolean)
            m_on = value
            ' Saved at once, so the switch survives a restart without a separate save call.
            s_config.SetValue("SoundOn", m_on)
        End Set
    End Property
End Class

''' <summary>
''' Groups the six per-event holders. They are all created together with each RegKeys instance.
''' </summary>
Public Class RegKeys
    Dim m_exitcs As exitcs = New exitcs
    Dim m_startcs As startup = New startup
    Dim m_sndbeep As sndbeep = New sndbeep
    Dim m_chapteralert As chapteralert = New chapteralert
    Dim m_versealert As versealert = New versealert
    Dim m_failedalert As sysfailed = New sysfailed

    Public Property ExitPM() As exitcs
        Get
            Return m_exitcs
        End Get
        Set(ByVal value As exitcs)
            m_exitcs = value
        End Set
    End Property

    Public Property Startup() As startup
        Get
            Return m_startcs
        End Get
        Set(ByVal value As startup)
            m_startcs = value
        End Set
    End Property

    Public Property Beep() As sndbeep
        Get
            Return m_sndbeep
        End Get
        Set(ByVal value As sndbeep)
            m_sndbeep = value
        End Set
    End Property

    Public Property ChapterAlert() As chapteralert
        Get
            Return m_chapteralert
        End Get
        Set(ByVal value As chapteralert)
            m_chapteralert = value
        End Set
    End Property

    Public Property VerseAlert() As versealert
        Get
            Return m_versealert
        End Get
        Set(ByVal value As versealert)
            m_versealert = value
        End Set
    End Property

    Public Property FailedAlert() As sysfailed
        Get
            Return m_failedalert
        End Get
        Set(ByVal value As sysfailed)
            m_failedalert = value
        End Set
    End Property
End Class
