Imports System.Data.SqlClient
Imports System.Data.DataSet
Imports System
Imports PrayerMachine.PrayerMachineLibrary
Imports PrayerMachine.PMDBLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PrayerMachine
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses in this class bind to each control's events, and lets
    ''' other classes in the same assembly reach the control. These fields stay Nothing until
    ''' InitializeComponent in the constructor assigns them. Assigning a new object to one of them
    ''' later moves every Handles handler to that new object.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' The book, chapter and verse pickers are separate ToolStripComboBox fields with their own
    ''' item lists and selections. Nothing in these declarations ties one list's contents to
    ''' another's.
    ''' </summary>
    Friend WithEvents selbook As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents SelChapter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents selVerse As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' RichTextBox keeps formatting as RTF, so text copied out through its Text property loses
    ''' fonts and colours, while its Rtf property keeps them.
    ''' </summary>
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Searches As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The Searches tab holds its own combo boxes, text box and button, separate from the toolstrip
    ''' pickers above, so changing one set does not change the other.
    ''' </summary>
    Friend WithEvents SearchCat As System.Windows.Forms.ComboBox
    Friend WithEvents ChapterList As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LookUp As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These are three independent CheckBox controls, each with its own Checked state. Nothing here
    ''' makes them mutually exclusive, so any combination, including none or all three, can be set
    ''' at once.
    ''' </summary>
    Friend WithEvents MatchCase As System.Windows.Forms.CheckBox
    Friend WithEvents wholeWord As System.Windows.Forms.CheckBox
    Friend WithEvents MatchPhrase As System.Windows.Forms.CheckBox
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintChapterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FavoritesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToFavoritesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PsalmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrayersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnPrevious As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblVerse As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents showPanel As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblShowverse As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnPrevChapter As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents RandomVersesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InSequenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnStartPoint As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A ListBox shows each item through its ToString, so objects stored in cadlist appear by that
    ''' text and are returned as the same objects by SelectedItem.
    ''' </summary>
    Friend WithEvents cadlist As System.Windows.Forms.ListBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnDailyVerses As System.Windows.Forms.Button
    Friend WithEvents btnDailyChapter As System.Windows.Forms.Button
    Friend WithEvents btnDailyPrayer As System.Windows.Forms.Button
    Friend WithEvents btnGoChapter As System.Windows.Forms.Button
    Friend WithEvents btnGoVerse As System.Windows.Forms.Button
    Friend WithEvents btnCreateRanVerses As System.Windows.Forms.ToolStripButton
    Friend WithEvents VersesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChapterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InSeriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RandomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A NotifyIcon keeps its tray icon shown until Visible is set to False or the icon is
    ''' disposed.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PrayerMachineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PMCalendarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FavoritesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PMNotePadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' PMClock is a ToolStripTextBox, so any clock text shown in it has to be written by code. Code
    ''' on a non-UI thread must marshal that write to the UI thread.
    ''' </summary>
    Friend WithEvents PMClock As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents calProgress As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoftwareRegistrationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' BackgroundWorker runs DoWork on a thread-pool thread, so that handler must not touch the
    ''' controls above. ProgressChanged and RunWorkerCompleted are raised on the UI thread when the
    ''' worker is started from it, and ReportProgress throws unless WorkerReportsProgress is True.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ListVerses As System.Windows.Forms.ListView
    ''' <summary>
    ''' TreeView nodes nest, so a lookup by text that walks only the Nodes collection sees the top
    ''' level and not the children.
    ''' </summary>
    Friend WithEvents CategoryList As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Field initializers like this one run before the body of Sub New, so kjvDS and the other New
    ''' fields below already exist before InitializeComponent creates any control.
    ''' </summary>
    Private kjvDS As New KJVDataSet


    ''' <summary>
    ''' The Global prefix starts name lookup at the root namespace. Inside the class PrayerMachine,
    ''' a bare PrayerMachine would resolve to this class itself rather than to the namespace that
    ''' holds PMDBLib.
    ''' </summary>
    Private kjvdb As New Global.PrayerMachine.PMDBLib.kjvdbclass
    ''' <summary>
    ''' A Dim at class level is Private to this class. The field starts at 0.
    ''' </summary>
    Dim inx As Integer
    ''' <summary>
    ''' wbpg is created once with the form, so every use through this field shares the same
    ''' searchwin instance for the form's lifetime.
    ''' </summary>
    Private wbpg As New searchwin

    ''' <summary>
    ''' myPMText and pmbox are Public and created eagerly, so other code holding this form reads the
    ''' same instances this form uses.
    ''' </summary>
    Public myPMText As New PrayerMachineLibrary.MyText
    ''' <summary>
    ''' pmCont has no As clause, so it is typed Object and starts as Nothing. Member calls on it are
    ''' late-bound at run time, which compiles only with Option Strict Off.
    ''' </summary>
    Public pmCont
    Public pmbox As New PMbook


    ''' <summary>
    ''' timer1 is created by its initializer rather than by the designer, and timers start stopped.
    ''' It raises no events until code enables or starts it, and WithEvents lets Handles clauses
    ''' bind to it.
    ''' </summary>
    Private WithEvents timer1 As New Timer
    ''' <summary>
    ''' Shared means one popverses field for the whole type, visible through every instance and from
    ''' outside the class. With no New it is Nothing until some code assigns it.
    ''' </summary>
    Public Shared popverses As PopUpVerse


    Public myPM As New PM

    ''' <summary>
    ''' A Thread object can be started only once, so running work on a new thread again needs a new
    ''' Thread assigned here. Code on that thread must use Invoke or BeginInvoke to reach the form's
    ''' controls.
    ''' </summary>
    Private poptimer As System.Threading.Thread


    ''' <summary>
    ''' vod and FavVerse are declared without New, so both are Nothing until assigned, and code
    ''' reading them must allow for that.
    ''' </summary>
    Private vod As Global.PrayerMachine.PMDBLib.BibleVerses
    Private FavVerse As Global.PrayerMachine.PMDBLib.BibleVerses
    ''' <summary>
    ''' CalListMode is a Public string with a default of "verse", so outside code can change it at
    ''' any time and any checks on it compare string values.
    ''' </summary>
    Public CalListMode As String = "verse"
    ''' <summary>
    ''' wb is declared WithEvents, so that printing can wait for its DocumentCompleted. It is not
    ''' added to any Controls collection by this declaration.
    ''' </summary>
    Private WithEvents wb As New WebBrowser

    ''' <summary>
    ''' The controls exist only after InitializeComponent returns, so any code that touches them
    ''' must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the components throws.
        Try
            ' disposing is False when this runs from the finalizer, and other managed objects must
            ' not be touched then. components is Nothing when no component was added to the
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose releases the window handle and disposes the child controls in
            ' the form's Controls collection.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
