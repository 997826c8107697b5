Public Class pmhelp

    ''' <summary>
    ''' Registers this form as the page's script host before the home page loads. Links of the form
    ''' javascript:window.external.helpcon('…') then land on the public helpcon method below. The
    ''' ComVisible attribute on the designer half of this class is what lets the browser's script
    ''' reach the form.
    ''' </summary>
    Private Sub pmhelp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebBrowser1.ObjectForScripting = Me
        WebBrowser1.DocumentText = HomeHTML()
    End Sub

    ''' <summary>
    ''' helpcon routes every in-page link. The key passed from script picks a page builder, and the
    ''' builder's string replaces the whole document. It must stay Public because script can only
    ''' reach the public members of the scripting object. Keys are the literal strings written into
    ''' the hrefs, spelled as they stand (for example "Prefrence"), so renaming a Case label means
    ''' changing every href that passes it. A key that matches no Case falls through the Select and
    ''' leaves the current page on screen.
    ''' </summary>
    Public Sub helpcon(ByVal con As String)
        Select Case con
            Case "Home"
                WebBrowser1.DocumentText = HomeHTML()
            Case "Search"
                WebBrowser1.DocumentText = SearchHTML()
            Case "Favorite"
                WebBrowser1.DocumentText = FavoriteHTML()
            Case "Calendar"
                WebBrowser1.DocumentText = CalendarHTML()
            Case "Sound"
                WebBrowser1.DocumentText = SoundsHTML()
            Case "Option"
                WebBrowser1.DocumentText = OptionsHTML()
            Case "General"
                WebBrowser1.DocumentText = GeneralHTML()
            Case "Prefrence"
                WebBrowser1.DocumentText = PrefrenceHTML()
            Case "Schedule"
                WebBrowser1.DocumentText = ScheduleHTML()
            Case "PMNote"
                WebBrowser1.DocumentText = PMNoteHTML()
        End Select
    End Sub

    ''' <summary>
    ''' Builds the search page as a single string. Like every page, it carries its own style block
    ''' and Home link, because a document set through DocumentText links in no shared stylesheet or
    ''' template.
    ''' </summary>
    Public Function SearchHTML() As String
        Dim txt As String = "<html><head><title>PM Search</title>"
        txt += "<style type='text/css'>a {color: orange;}a:Hover {color:green;}</style>"
        txt += "</head><body>"
        txt += "<p>Search by matching whole words or parts of a word, search by matching exact phrase and match case.</p>"
        txt += "<p><b>How to Search text from PM Work Area.</b>" & _
        "<ol><li>Select words or phrase from anywhere in PM work space.</li>" & _
        "<li>Right click on selected text.</li>" & _
        "<li>Left click on search.</li></ol>"
        ' The javascript: URL runs inside the page and calls helpcon('Home') on the form
        ' registered as ObjectForScripting in pmhelp_Load, which swaps in the home page.
        txt += "<p><a href=""javascript:window.external.helpcon('Home');"">Home</a></p>"
        txt += "</body></html>"
        Return txt
    End Function

    Public Function FavoriteHTML() As String
        Dim path As String = "file:///" & Application.StartupPath & "/help/"
        Dim txt As String = "<html><head><title>PM Favorite</title>"
        txt += "<style type='text/css'>a {color: orange;}a:Hover {color:green;}</style>"
        txt += "</head><body>"
        txt += "<p><b>Favorites</b> - Organize your favorites,Create Groups and Titles.</p>"
        txt += "<p><b>How to create groups</b> " & _
        "<ol><li>Click on Favorite tab</li>" & _
        "<li>Select category from the dropdown list</li>" & _
        "<li>Click the <img alt='' src='" & path & "greplus.gif' style='width: 15px' /> Button</li>" & _
        "<li>Type in name of group</li>" & _
        "<li>The click add</li></ol> " & _
        "<img alt='' src='" & path & "cancel.png' style='width: 15px' /> button is the cancel button </p>"
        ' The two sections that follow point to steps 4 to 6 of this list by number. Adding or
        ' reordering items here changes what those later instructions refer to.
        txt += "<p><b>How to add Scripture or verse to Favorite groups.</b>" & _
        "<ol><li>Select scripture to add</li>" & _
        "<li>Click on the favorite Tab </li>" & _
        "<li>Click the <img alt='' src='" & path & "bluplus.gif' style='width: 15px' /> button</li>" & _
        "<li>Select category</li>" & _
        "<li>Select group</li>" & _
        "<li>Click the ""Add to Favorites"" button </li></ol><p/>"
        ' Icon legend for the two modes. The mode-switch steps below reuse the same two images, so
        ' the legend and the steps must keep using the same files.
        txt += "<p><img alt='' src='" & path & "openbook.gif' style='width: 15px' /> = Bible Mode - Selected Bible Scripture" & _
        "<br /><img alt='' src='" & path & "closebook.gif' style='width: 15px' /> = File Mode - Daily Chapter and Verses</p>"
        txt += "<p><b>Add daily Verse to Favorites</b>" & _
        " <ol><li>Switch to File Mode <img alt='' src='" & path & "closebook.gif' style='width: 15px' /></li>" & _
        "<li>Click on <img alt='' src='" & path & "bluplus.gif' style='width: 15px' /> button</li>" & _
        "<li>Follow the above steps 4-6</li></ol></p>"
        txt += "<p><b>Add Selected scripture to Favorite</b>" & _
        "<ol><li>Switch to Bible mode <img alt='' src='" & path & "openbook.gif' style='width: 15px' /></li>" & _
        "<li>Click the Click on <img alt='' src='" & path & "bluplus.gif' style='width: 15px' /> on the toolbar</li>" & _
        "<li>Repeat the above Steps 4 -6</li></ol></p>"
        txt += "<p><b>How to remove Title from Favorite</b>" & _
        "<ol><li>Click Favorite Tab</li>" & _
        "<li>Select category</li>" & _
        "<li>Select title </li>" & _
        "<li>Click the <img alt='' src='" & path & "greminus.gif' style='width: 15px' /> button</li>" & _
        "<li>Confirm delete</li></ol>Note:  All verses in that selected title will also be deleted</p>"
        txt += "<p><b>How to remove Verse from Favorite</b>" & _
        "<ol><li>Click Favorite Tab</li>" & _
        "<li>Select category</li>" & _
        "<li>Select title </li>" & _
        "<li>Select verse</li>" & _
        "<li>Click the <img alt='' src='" & path & "bluminus.gif' style='width: 15px' /> button</li>" & _
        "<li>Confirm delete </li></ol></p>"
        txt += "<p><a href=""javascript:window.external.helpcon('Home');"">Home</a></p>"
        txt += "</body></html>"
        Return txt
    End Function

    ''' <summary>
    ''' The calendar page is built the same way as the favorites page, with icons from the help
    ''' folder. Three of its four procedures start from the same drop-down button image.
    ''' </summary>
    Public Function CalendarHTML() As String
        Dim path As String = "file:///" & Application.StartupPath & "/help/"
        Dim txt As String = "<html><head><title>PM Calendar</title>"
        txt += "<style type='text/css'>a {color: orange;}a:Hover {color:green;}</style>"
        txt += "</head><body>"
        txt += "<p><b>PM Calendar</b> - Schedule daily chapters and verses </p>"
        txt += "<p><b>How to configure D.V (Daily Verses)</b>" & _
       "<ol><li>Click Calendar Tab</li>" & _
       "<li>Click the down arrow on the <img alt='' src='" & path & "monitor.png' style='width: 15px' /> button </li>" & _
       "<li>Click show </li>" & _
       "<li>Click to check verses and/or chapter</li></ol></p>"
        ' Verses are generated from the pmicon.png button, while both chapter procedures below use
        ' openbible.jpg. The step lists differ only in that image and in the InSeries/Random
        ' choice.
        txt += "<p><b>How to Generate Random Daily Verses</b>" & _
       "<ol><li>Click Calendar Tab</li>" & _
       "<li>Select a day on the calendar to start from</li>" & _
       "<li>Click the <img alt='' src='" & path & "pmicon.png' style='width: 15px' /> button </li>" & _
       "<li>Click ""OK"" to Confirm.</li></ol>This process should take a few minutes to complete</p>"
        txt += "<p><b>How To Generate Series Daily Chapters</b>" & _
        "<ol><li>Click Calendar Tab</li>" & _
        "<li>Click the down arrow on the <img alt='' src='" & path & "monitor.png' style='width: 15px' /> button </li>" & _
        "<li>Click on Chapter Sequence</li>" & _
        "<li>Click on InSeries</li>" & _
        "<li>Select Chapter to start</li>" & _
        "<li>Select start date on the calendar</li>" & _
        "<li>Click the <img alt='' src='" & path & "openbible.jpg' style='width: 15px' /> button </li>" & _
        "<li>Click ""OK"" to confirm.</li></ol></p>"
        txt += "<p><b>How To Generate Random Daily Chapters</b>" & _
        "<ol><li>Click Calendar Tab</li>" & _
        "<li>Click the down arrow on the <img alt='' src='" & path & "monitor.png' style='width: 15px' /> button </li>" & _
        "<li>Click on Chapter Sequence</li>" & _
        "<li>Click on Random</li>" & _
        "<li>Select start date on the calendar</li>" & _
        "<li>Click the <img alt='' src='" & path & "openbible.jpg' style='width: 15px' /> button </li>" & _
        "<li>Click ""OK"" to confirm.</li></ol>This Process will take a few minutes.</p>"
        txt += "<p><a href=""javascript:window.external.helpcon('Home');"">Home</a></p>"
        txt += "</body></html>"
        Return txt
    End Function

    Public Function SoundsHTML() As String
        ' The sounds page uses the same style block and Home link as the other topic pages.
        Dim path As String = "file:///" & Application.StartupPath & "/help/"
        Dim txt As String = "<html><head><title>PM Sounds</title>"
        txt += "<style type='text/css'>a {color: orange;}a:Hover {color:green;}</style>"
        txt += "</head><body>"
        txt += "<p><b>PM Sounds</b> - Use this options to setup PM Sounds </p>"
        ' The next paragraph reuses steps 1 to 3 of this list by number.
        txt += "<p><b>How to turn on/off the PM sound effects</b>" & _
       "<ol><li>Click on Action</li>" & _
       "<li>Click Settings</li>" & _
       "<li>Click Preference tab</li>" & _
       "<li>4." & vbTab & "then uncheck/check to disable/enable sound effects</li>" & _
       "<li>Click OK </li></ol></p>"
        txt += "<p><b>How to Load Default Sound theme</b><ol><li>Follow steps 1 to 3 above </li><li>click load sound default</li><li>4." & vbTab & "Click ""Yes"" to confirm changes</li><li>Click ""OK""</li></ol></p>"
        ' The control-panel paragraph below refers to steps 3 to 7 of this list. Both lists must
        ' keep their order for those references to stay right.
        txt += "<p><b>How To change the PM Sounds</b>" & _
       "<ol><li>Right click on  the speaker icon located in the bottom right on the task bar</li>" & _
       "<li>Click Audio Adjust Properties</li>" & _
       "<li>Click on the Sound tab</li>" & _
       "<li>Scroll down program events list to see Prayer Machine</li>" & _
       "<li>Select Sound desire to change</li>" & _
       "<li>Browse for sound file</li>" & _
       "<li>Click ""OK"" button</li></ol></p>"
        txt += "<p><b>The Sound options can also be access from the system’s control panel</b>" & _
       "<ol><li>Open control panel</li>" & _
       "<li>Open Sounds and Audio Device</li>" & _
       "<li>Follow the above steps 3-7</li></ol></p>"
        txt += "<p><a href=""javascript:window.external.helpcon('Home');"">Home</a></p>"
        txt += "</body></html>"
        Return txt
    End Function

    ''' <summary>
    ''' The General page is reached from the Options index, not from the home page. For that reason
    ''' its footer links to both Home and Options.
    ''' </summary>
    Public Function GeneralHTML() As String
        Dim path As String = "file:///" & Application.StartupPath & "/help/"
        Dim txt As String = "<html><head><title>General tab</title>"
        txt += "<style type='text/css'>a {color: orange;}a:Hover {color:green;}</style>"
        txt += "</head><body>"
        txt += "<p><b>General Tab</b></p>"
        txt += "<p><b>The Prayer Machine Startup Options </b>" & _
       "<li>Auto Start Prayer Machine when Windows startup - This autostart options must be check to enable Calendar notification</li>" & _
       "<li>Auto Start Calendar Notification - This option must be checked to enable the run PM daily chapters and verses</li>" & _
       "<li>Daily Verse and Daily Chapter - Turn on/off verses or chapter popups</li></p>"
        ' Two links, separated by a dash: Home, and the Options index that this page belongs to.
        txt += "<p><a href=""javascript:window.external.helpcon('Home');"">Home</a> - <a href=""javascript:window.external.helpcon('Option');"">Options</a></p>"
        txt += "</body></html>"
        Return txt
    End Function

    ''' <summary>
    ''' The Preference page is a child of the Options index, reached with the helpcon key
    ''' "Prefrence". Its footer matches the General page.
    ''' </summary>
    Public Function PrefrenceHTML() As String
        Dim path As String = "file:///" & Application.StartupPath & "/help/"
        Dim txt As String = "<html><head><title>Prefrence Tab</title>"
        txt += "<style type='text/css'>a {color: orange;}a:Hover {color:green;}</style>"
        txt += "</head><body>"
        txt += "<p><b>Prefrence Tab</b></p>"
        txt += "<p><b>PM Sound </b>" & _
       "<li>Sound On - Checked to enable PM Sounds</li>" & _
       "<li>Load default sounds - This button will load the default sound at setup</li></p>"
        txt += "<p><a href=""javascript:window.external.helpcon('Home');"">Home</a> - <a href=""javascript:window.external.helpcon('Option');"">Options</a></p>"
        txt += "</body></html>"
        Return txt
    End Function

    ''' <summary>
    ''' The Schedule page is the third child of the Options index. Its steps describe settings on
    ''' the General tab as well as the Schedules tab.
    ''' </summary>
    Public Function ScheduleHTML() As String
        Dim path As String = "file:///" & Application.StartupPath & "/help/"
        Dim txt As String = "<html><head><title>Schedule Tab</title>"
        txt += "<style type='text/css'>a {color: orange;}a:Hover {color:green;}</style>"
        txt += "</head><body>"
        txt += "<p><b>Schedules Tab</b> - Organizes chapters and verses into a concise schedule.</p>"
        txt += "<p><b>To setup a daily chapter to show at specify time, follow these steps:</b>" & _
        "<ol><li>Click on action menu</li>" & _
        "<li>Click on settings then PM Option panel will appear</li>" & _
        "<li>Click the General Tab </li>" & _
        "<li>Checked Auto Start Prayer Machine on Windows startup</li>" & _
        "<li>Checked Auto Start Calendar Notification</li>" & _
        "<li>Check Run Chapter a Day</li>" & _
        "<li>Under the Schedules tab select desire options</li>" & _
        "<li>Click Apply and Ok  </li></ol></p>"
        ' The daily-verse procedure reuses steps 1 to 5 of the list above by number, then adds its
        ' own steps.
        txt += "<p><b>To setup a daily verse to show at a specify time,</b>" & _
        "<ol><li>Follow the above steps 1 to 5 </li>" & _
        "<li>Checked Run Daily Verses</li>" & _
        "<li>Under the Schedules tab select desire options</li>" & _
        "<li>Click Apply and Ok  </li></ol></p>"
        txt += "<p><a href=""javascript:window.external.helpcon('Home');"">Home</a> <a href=""javascript:window.external.helpcon('Option');"">Options</a></p>"
        txt += "</body></html>"
        Return txt
    End Function

    ''' <summary>
    ''' The Options index reuses the home page's banner table (same logo, colours and 400-pixel
    ''' width) with its own three-entry contents. A change to the banner must be made in both
    ''' builders to keep them alike.
    ''' </summary>
    Public Function OptionsHTML() As String
        Dim txt As String = "<html><head><title>PM Options</title>"
        txt += "<style type='text/css'>a {color: maroon;}a:Hover {color:green;}</style>"
        txt += "</head><body>"
        ' The logo is read from the executable's own folder, not from the help subfolder used by
        ' the topic pages.
        txt += "<table style='border: thin solid #FF3300' width='400' bgcolor='green'><tr><td bgcolor='#FFCC00' align='center'><img alt='' src='file:///" _
           & Application.StartupPath & "/prayermachine.png' style='width: 200px; height: 50px' /><br/> <b>USER'S MANUAL</b></td></tr>"
        txt += "<tr><td align='center' style='color:gold'><b>Table Of Contents</b></td></tr>"
        ' Each entry passes a helpcon key. 'General', 'Prefrence' and 'Schedule' must match the
        ' Case labels exactly, or the click leaves the page unchanged.
        txt += "<tr><td bgcolor='aqua'><ol>" & _
        "<li>&nbsp;<a href=""javascript:window.external.helpcon('General');"">General Tab </a></li>" & _
        "<li>&nbsp;<a href=""javascript:window.external.helpcon('Prefrence');"">Prefrence Tab </a></li>" & _
        "<li>&nbsp;<a href=""javascript:window.external.helpcon('Schedule');"">Schedule Tab</a></li></ol></td></tr></table>"
        txt += "<p><a href=""javascript:window.external.helpcon('Home');"">Home</a></p>"
        txt += "</body></html>"
        Return txt
    End Function

    ''' <summary>
    ''' The notepad page follows the same template as the other topic pages: a title, a short
    ''' description, one procedure and a Home link.
    ''' </summary>
    Public Function PMNoteHTML() As String
        Dim path As String = "file:///" & Application.StartupPath & "/help/"
        Dim txt As String = "<html><head><title>PM Note Pad</title>"
        txt += "<style type='text/css'>a {color: orange;}a:Hover {color:green;}</style>"
        txt += "</head><body>"
        txt += "<p><b>PM Note Pad</b><br/> - Use PM Note pad as a tool in any parts of the PM workspace. Daily verses, chapters and other indexes can be saved and retrieved with this useful tool." & _
        "<br/>The PM Note Pad button can be located on the Lookup tool bar </p>"
        txt += "<p><b>To add text from workspace to PM Note Pad</b>" & _
        "<ol><li>Select or highlight a word or phrase</li>" & _
        "<li>Right click on word or phrase</li>" & _
        "<li>Click copy to PM Note Pad</li></ol></p>"
        txt += "<p><a href=""javascript:window.external.helpcon('Home');"">Home</a></p>"
        txt += "</body></html>"
        Return txt
    End Function

    ''' <summary>
    ''' The root page is shown on load and by the toolbar button. It is the only page without a Home
    ''' link, since every other page leads back to it. Its six entries cover every top-level key
    ''' except Home. The three Options sub-pages are reachable only through the Options index.
    ''' </summary>
    Public Function HomeHTML() As String
        Dim txt As String = "<html><head><title>PM Home</title>"
        txt += "<style type='text/css'>a {color: maroon;}a:Hover {color:green;}</style>"
        txt += "</head><body>"
        txt += "<table style='border: thin solid #FF3300' width='400' bgcolor='green'><tr><td bgcolor='#FFCC00' align='center'><img alt='' src='file:///" _
           & Application.StartupPath & "/prayermachine.png' style='width: 200px; height: 50px' /><br/> <b>USER'S MANUAL</b></td></tr>"
        txt += "<tr><td align='center' style='color:gold'><b>Table Of Contents</b></td></tr>"
        ' Each href here must carry a key that helpcon handles. Adding a topic means a new
        ' builder, a new Case label and a new entry here.
        txt += "<tr><td bgcolor='aqua'><ol>" & _
        "<li>&nbsp;<a href=""javascript:window.external.helpcon('Search');"">Search Prayer Machine</a></li>" & _
        "<li>&nbsp;<a href=""javascript:window.external.helpcon('Favorite');"">PM Favorites </a></li>" & _
        "<li>&nbsp;<a href=""javascript:window.external.helpcon('Calendar');"">PM Calendar</a></li>" & _
        "<li>&nbsp;<a href=""javascript:window.external.helpcon('PMNote');"">PM NotePad</a></li> " & _
         "<li>&nbsp;<a href=""javascript:window.external.helpcon('Sound');"">PM Sounds</a></li>" & _
        "<li>&nbsp;<a href=""javascript:window.external.helpcon('Option');"">Option Panel</a></li></ol></td></tr></table>"
        txt += "</body></html>"
        Return txt
    End Function

    ''' <summary>
    ''' The toolbar Home button rebuilds the page from HomeHTML rather than using the browser's
    ''' history, so it gives the same result as the in-page Home links.
    ''' </summary>
    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        WebBrowser1.DocumentText = HomeHTML()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.GoBack()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.GoForward()
    End Sub

End Class
