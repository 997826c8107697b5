Imports System.Reflection

''' <summary>
''' Runs every public Sub of the test classes, in the order written, on one UI thread, as the
''' program itself runs: the jobs share the PrayerMachine default instance and the registry of a
''' new install (HOME is the run's own). Prints a line a test and "N passed, N failed" last.
''' </summary>
Module Runner
    <STAThread>
    Sub Main()
        Dim passed = 0, failed = 0
        For Each t In {GetType(StartTests), GetType(LookupTests), GetType(SearchTests), GetType(FavoriteTests),
                       GetType(SeriesTests), GetType(RandomTests), GetType(NotepadTests), GetType(ChapterFileTests),
                       GetType(OptionsTests), GetType(PopupTests), GetType(HelpTests)}
            Dim fixture = Activator.CreateInstance(t)
            For Each m In t.GetMethods(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).OrderBy(Function(x) x.MetadataToken)
                Try
                    m.Invoke(fixture, Nothing)
                    passed += 1
                    Console.WriteLine("PASS " & t.Name & "." & m.Name)
                Catch ex As TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & t.Name & "." & m.Name & ": " & ex.InnerException.ToString)
                End Try
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Console.Out.Flush()
        ' Leave at once: Mono's finalizers of the forms fail after the run and would change the exit code.
        _exit(If(failed = 0, 0, 1))
    End Sub

    Private Declare Sub _exit Lib "libc" (ByVal status As Integer)

    ''' <summary>
    ''' The window the user sees: My.Forms' default instance, as the program reaches it.
    ''' </summary>
    Function Window() As PrayerMachine.PrayerMachine
        Return PrayerMachine.My.MyProject.Forms.PrayerMachine
    End Function

    ''' <summary>
    ''' Picks a passage in the lookup bar as the reader does.
    ''' </summary>
    Sub LookUp(ByVal book As String, ByVal chapter As Integer, ByVal verse As Integer, Optional ByVal range As Integer = 0)
        Window.LookUp.SelectedIndex = range
        Window.selbook.SelectedItem = book
        Window.SelChapter.SelectedIndex = chapter
        Window.selVerse.SelectedIndex = verse
    End Sub

    ''' <summary>
    ''' Picks a day on the calendar as the reader does.
    ''' </summary>
    Sub PickDate(ByVal day As Date)
        Window.MonthCalendar1.SetDate(day)
        Raise(Window, "MonthCalendar1_DateSelected", New DateRangeEventArgs(day, day))
    End Sub

    ''' <summary>
    ''' Calls one of the program's private event handlers, as its control's event would.
    ''' </summary>
    Sub Raise(ByVal target As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType.GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Lets the message loop run for the given time, so that the program's timers tick.
    ''' </summary>
    Sub Pump(Optional ByVal milliseconds As Integer = 0)
        Dim until = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>
    ''' Counts the rows of one of the program's tables through its own database class.
    ''' </summary>
    Function Rows(ByVal table As String) As Integer
        Dim reader = New PrayerMachine.PMDBLib.PMDataBase().PMDataReader("SELECT COUNT(*) FROM " & table)
        reader.Read()
        Rows = CInt(reader.Item(0))
        reader.Close()
    End Function
End Module
