Imports Microsoft.Win32
Imports PrayerMachine.PMDBLib

Namespace PrayerMachineLibrary

#Region "Class: Text"

    ''' <summary>
    ''' MyText holds the state of one text document in memory only. No property validates its value
    ''' or touches the disk. The folder default is read from My Documents once, when an instance is
    ''' created. The extension starts as ".rtf". Saved starts False, so a new instance counts as
    ''' unsaved until a caller sets it.
    ''' </summary>
    Public Class MyText

        ''' <summary>
        ''' The file name, folder and extension are kept apart. Joining them into a full path is
        ''' left to whoever uses this class.
        ''' </summary>
        Private m_textFilename As String
        Private m_textFolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Private m_textTitle As String
        Private m_textExt As String = ".rtf"
        Private m_text As String
        Private m_saved As Boolean = False

        Public Property FileName() As String
            Get
                Return m_textFilename
            End Get
            Set(ByVal Value As String)
                m_textFilename = Value
            End Set
        End Property

        Public Property FolderName() As String
            Get
                Return m_textFolder
            End Get
            Set(ByVal Value As String)
                m_textFolder = Value
            End Set

        End Property

        Public Property Title() As String
            Get
                Return m_textTitle
            End Get
            Set(ByVal Value As String)
                m_textTitle = Value
            End Set
        End Property

        Public Property Ext() As String
            Get
                Return m_textExt
            End Get
            Set(ByVal Value As String)
                m_textExt = Value
            End Set
        End Property

        Public Property Text() As String
            Get
                Return m_text
            End Get
            Set(ByVal Value As String)
                m_text = Value
            End Set
        End Property

        Public Property Saved() As Boolean
            Get
                Return m_saved
            End Get
            Set(ByVal value As Boolean)
                m_saved = value
            End Set

        End Property

    End Class

#End Region

#Region "Class: TextFinder"

    ''' <summary>
    ''' TextFinder holds the options for one find operation. By default a search ignores case (m_mc
    ''' False) and moves downward (m_dwn True) until a caller changes them.
    ''' </summary>
    Public Class TextFinder

        Private m_text As String
        Private m_mc As Boolean = False
        Private m_dwn As Boolean = True

        Public Property Text() As String
            Get
                Return m_text
            End Get
            Set(ByVal value As String)
                m_text = value
            End Set
        End Property

        Public Property MatchCase() As Boolean
            Get
                Return m_mc
            End Get
            Set(ByVal value As Boolean)
                m_mc = value
            End Set
        End Property

        Public Property Down() As Boolean
            Get
                Return m_dwn
            End Get
            Set(ByVal value As Boolean)
                m_dwn = value
            End Set
        End Property
    End Class

#End Region

#Region "Class: PMConfig"

    ''' <summary>
    ''' Each new PMConfig opens seven keys under HKEY_CURRENT_USER while its fields initialise.
    ''' CreateSubKey opens an existing key for writing and creates it if missing, so simply
    ''' constructing this class builds the whole key tree on a first run.
    ''' </summary>
    Public Class PMConfig

        ''' <summary>
        ''' The subkey is spelled "Calender" as stored. Changing the literal would point to a
        ''' different key, and calendar values written earlier would no longer be found.
        ''' </summary>
        Private c_calendar As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\Dralaria Enterprise\PrayerMachine\Calender")
        Private c_search As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\Dralaria Enterprise\PrayerMachine\Search")
        Private c_favorite As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\Dralaria Enterprise\PrayerMachine\Favorite")
        Private c_config As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\Dralaria Enterprise\PrayerMachine\config")
        Private c_Installed As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\Dralaria Enterprise\PrayerMachine\Installed")
        Private c_Registration As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\Dralaria Enterprise\PrayerMachine\Registration")
        ''' <summary>
        ''' This is the per-user Run key. Windows starts the command stored in each of its values
        ''' when the user logs on, which is how an auto-start entry takes effect.
        ''' </summary>
        Private m_startup As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")

        ''' <summary>
        ''' Each setter only replaces the RegistryKey object this instance holds. It does not move,
        ''' copy or delete any registry data.
        ''' </summary>
        Public Property Calendar() As RegistryKey
            Get
                Return c_calendar
            End Get
            Set(ByVal value As RegistryKey)
                c_calendar = value
            End Set
        End Property

        Public Property Search() As RegistryKey
            Get
                Return c_search
            End Get
            Set(ByVal value As RegistryKey)
                c_search = value
            End Set
        End Property

        Public Property Favorite() As RegistryKey
            Get
                Return c_favorite
            End Get
            Set(ByVal value As RegistryKey)
                c_favorite = value
            End Set
        End Property

        Public Property Config() As RegistryKey
            Get
                Return c_config
            End Get
            Set(ByVal value As RegistryKey)
                c_config = value
            End Set
        End Property

        Public Property Installed() As RegistryKey
            Get
                Return c_Installed
            End Get
            Set(ByVal value As RegistryKey)
                c_Installed = value
            End Set
        End Property

        Public Property Registration() As RegistryKey
            Get
                Return c_Registration
            End Get
            Set(ByVal value As RegistryKey)
                c_Registration = value
            End Set
        End Property


        Public Property AutoStart() As RegistryKey
            Get
                Return m_startup
            End Get
            Set(ByVal value As RegistryKey)
                m_startup = value
            End Set
        End Property

    End Class

#End Region

End Namespace
