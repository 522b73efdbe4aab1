''' <summary>
''' The list's order, each entry's status text, launching on time and the window's Add button.
''' </summary>
Public Class ScheduleTests
    Inherits TempFolderTest

    ''' <summary>
    ''' Every day gets the same time and is enabled, and then only today's flag is set from the
    ''' today argument, so a test can build an entry that is not due today.
    ''' </summary>
    Private Shared Function Entry(ByVal app As String, ByVal args As String, ByVal time As String, Optional ByVal enabled As Boolean = True, Optional ByVal today As Boolean = True, Optional ByVal startUp As Boolean = False) As ATEA
        Dim week As New SMTWTFS(time, time, time, time, time, time, time, True, True, True, True, True, True, True)
        week.esetday(Date.Today.DayOfWeek, today)
        Return New ATEA(app, enabled, args, week, startUp)
    End Function

    <Fact>
    Public Sub UpdateArrayOrdersByTimeApplicationArguments()
        Dim list As New ATEAList
        Dim equal As ATEA = Entry("b.exe", "x", "09:00:00")
        ' The insertion order is shuffled on purpose: the expected order below is by time, then
        ' application, then arguments, so the 08:00:00 b.exe entry sorts ahead of every a.exe
        ' entry.
        For Each p As ATEA In {equal, Entry("b.exe", "", "08:00:00"), Entry("a.exe", "", "09:00:00"), Entry("b.exe", "y", "09:00:00"), Entry("b.exe", "a", "09:00:00")}
            list.updateArray(p)
        Next
        ' This entry's time, application and arguments match those of equal, and the assertions
        ' below expect it to be placed ahead of equal.
        Dim added As ATEA = Entry("b.exe", "x", "09:00:00")
        list.updateArray(added)

        ' With empty arguments the joined text ends with a space, as in "08:00:00 b.exe ".
        Assert.Equal({"08:00:00 b.exe ", "09:00:00 a.exe ", "09:00:00 b.exe a", "09:00:00 b.exe x", "09:00:00 b.exe x", "09:00:00 b.exe y"},
                     list.Select(Function(p) p._time.todaysTime & " " & p._application & " " & p._arguements).ToArray())
        Assert.Same(added, list(3))
        Assert.Same(equal, list(4))
    End Sub

    <Fact>
    Public Sub StatusTextFollowsEachBranch()
        Assert.Equal("app.exe : -x @ Start up", Entry("C:\Tools\app.exe", "-x", "23:59:59", startUp:=True)._shortName)
        ' 23:59:59 is still ahead for the rest of the day, and 00:00:00 has always passed, which
        ' selects the today and tomorrow branches.
        Assert.EndsWith(" today.", Entry("app.exe", "", "23:59:59")._shortName)
        Assert.EndsWith(" tomorrow.", Entry("app.exe", "", "00:00:00")._shortName)
        Assert.Equal("app.exe is disabled! ***", Entry("app.exe", "", "23:59:59", enabled:=False)._shortName)
        Assert.Equal("app.exe, will NOT launch today. **", Entry("app.exe", "", "23:59:59", today:=False)._shortName)
    End Sub

    ''' <summary>
    ''' Sets the entry's time to the current second and runs the engine, again if the second moved
    ''' on while it ran.
    ''' </summary>
    Private Shared Sub RunEngineWhenDue(ByVal list As ATEAList, ByVal p As ATEA)
        Dim due As String
        Do
            ' The escaped colons keep the separator fixed whatever the culture's time separator
            ' is.
            due = Date.Now.ToString("HH\:mm\:ss")
            p._time = New SMTWTFS(due, due, due, due, due, due, due, True, True, True, True, True, True, True)
            list._engine()
        Loop Until Date.Now.ToString("HH\:mm\:ss") = due
    End Sub

    Private Shared Function Appears(ByVal file As String) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(5)
        ' The launched process creates the file on its own schedule, so this polls every 50 ms for
        ' up to 5 seconds.
        Do Until IO.File.Exists(file) OrElse Date.Now > deadline
            Threading.Thread.Sleep(50)
        Loop
        Return IO.File.Exists(file)
    End Function

    <Fact>
    Public Sub EngineLaunchesDueEntryUnlessDisabled()
        Dim launched As String = Path.Combine(Folder, "launched")
        Dim list As New ATEAList
        Dim p As ATEA = Entry("/usr/bin/touch", launched, "00:00:00")
        list.updateArray(p)

        Window.chkDisabled.Checked = True
        RunEngineWhenDue(list, p)
        ' This wait gives a launch that should not have happened time to create the file before
        ' the check.
        Threading.Thread.Sleep(1000)
        Assert.False(File.Exists(launched))

        Window.chkDisabled.Checked = False
        RunEngineWhenDue(list, p)
        Assert.True(Appears(launched))
    End Sub

    <Fact>
    Public Sub AddPutsOneEntryIntoTheWindowsList()
        Dim form As frmMain = Window
        form.Show()
        Try
            form.txtApplication.Text = "C:\Tools\app.exe"
            form.txtArguments.Text = "-x"
            form.btnAdd.PerformClick()

            ' Assert.Single checks that reopening the file after saving does not add the entry a
            ' second time.
            Assert.StartsWith("app.exe : -x @ ", CStr(Assert.Single(form.lstEntries.Items)))
        Finally
            form.Close()
        End Try
    End Sub
End Class
