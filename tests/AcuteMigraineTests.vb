Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Security.Cryptography.X509Certificates

''' <summary>
''' Tests drive AcuteMigraineForm and Version.Main against a local update server that the shared
''' constructor starts once for the whole class. The constructor writes version.html into Site, runs
''' UpdateSite.Serve on a background thread on a free loopback port, and points
''' WebRequest.DefaultWebProxy at it, so requests using the default proxy are answered from that
''' folder. Site, the port and the proxy are shared by all tests, so tests that change version.html
''' or the proxy put them back in Finally blocks. Answering clicks message boxes from a timer so
''' that a modal box doesn't block a test, and returns the boxes' texts for asserts.
''' </summary>
Public Class AcuteMigraineTests
    ''' <summary>
    ''' Folder the server answers from: a request gets the file here whose name matches the last
    ''' part of its path.
    ''' </summary>
    Private Shared ReadOnly Site As String = Path.Combine(Path.GetTempPath(), "AcuteMigraineSite")
    ''' <summary>
    ''' Set once from the listener's port; UpdateCheckShowsErrorWhenNoSiteAnswers points the proxy
    ''' back at it when done.
    ''' </summary>
    Private Shared ReadOnly SitePort As Integer

    ' Form Load runs the update check: the stand-in serves a version that is not newer, so no box
    ' shows. The Example_Software folder is made as the installer would. The test command has made the
    ' stand-in's certificate in ApplicationData (XDG_CONFIG_HOME) and trusted it there.
    Shared Sub New()
        Directory.CreateDirectory(Site)
        File.WriteAllText(Path.Combine(Site, "version.html"), "1.0.0.0")
        Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Example_Software"))
        ' Port 0 lets the system choose a free port, which is read back on the next lines.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        SitePort = CType(listener.LocalEndpoint, IPEndPoint).Port
        ' Serve loops until the process ends, so it needs its own thread; IsBackground lets the
        ' test run exit while that thread waits in AcceptTcpClient.
        Dim server As New Threading.Thread(Sub() UpdateSite.Serve(Site, listener, New X509Certificate2(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "site.pfx"), "")))
        server.IsBackground = True
        server.Start()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", SitePort)
    End Sub

    ''' <summary>
    ''' Show runs Form Load, and with it the update check; each caller disposes the form through
    ''' Using.
    ''' </summary>
    Private Shared Function ShownForm() As AcuteMigraineForm
        Dim form As New AcuteMigraineForm()
        form.Show()
        Return form
    End Function

    ' Runs action, answering every message box it shows with answer; returns the boxes' texts.
    Private Shared Function Answering(ByVal answer As DialogResult, ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        ' A Windows Forms timer ticks on the message loop, which a modal box keeps running, so the
        ' handler can answer boxes shown while action is still blocked.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' Copied to a list because answering a box can close it and
                                   ' change OpenForms while it is walked.
                                   For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       ' A box is found by its type name and its text is read from
                                       ' a private field; the DialogResult None check counts each
                                       ' box once, since a later tick may still see it open after
                                       ' its answer is set.
                                       If box.GetType().Name = "MessageBoxForm" AndAlso box.DialogResult = DialogResult.None Then
                                           texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                           box.DialogResult = answer
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        ' Disposing stops the timer, so boxes shown by later code are not answered.
        timer.Dispose()
        Return texts
    End Function

    <Fact> Public Sub StartShowsButtonsCalendarUpToTodayAndElevenColumns()
        Using form As AcuteMigraineForm = ShownForm()
            Assert.True(form.AddButton.Visible And form.DuplicateButton.Visible And form.RemoveButton.Visible)
            Assert.Equal(Date.Today, form.MigraineMonthCalendar.MaxDate.Date)
            Assert.Equal({"Start", "Severity", "Location", "Aura", "Medication", "Breakfast", "Lunch", "Dinner", "Likely Cause", "Duration", "Notes"},
                         form.MigraineListDataGridView.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
        End Using
    End Sub

    <Fact> Public Sub AddPutsNewEntryAtTopWithCurrentTime()
        Using form As AcuteMigraineForm = ShownForm()
            ' A dated row is added first, so the new entry must land at index 0 rather than at the
            ' end.
            form.MigraineListDataGridView.Rows.Add(#1/2/2026#)
            Dim before As Date = Now
            form.AddButton.PerformClick()
            Assert.InRange(CDate(form.MigraineListDataGridView.Rows(0).Cells(0).Value), before, Now)
        End Using
    End Sub

    <Fact> Public Sub DuplicateCopiesSelectedEntryToTopWithoutCauseDurationAndNotes()
        Using form As AcuteMigraineForm = ShownForm()
            Dim grid As DataGridView = form.MigraineListDataGridView
            ' Cells 1 to 7 are severity, location, aura, medication and the three meals; 8 to 10
            ' are cause, duration and notes, in the header order checked in the first test.
            grid.Rows.Insert(0, New Object() {#1/2/2026 8:00:00 AM#, "7", "Left", True, False, True, False, True, "Stress", "2-4 hours", "note"})
            grid.Rows(0).Selected = True
            form.DuplicateButton.PerformClick()
            ' The copy gets its own start time instead of the source's.
            Assert.NotEqual(#1/2/2026 8:00:00 AM#, grid.Rows(0).Cells(0).Value)
            For n As Integer = 1 To 7
                Assert.Equal(CStr(grid.Rows(1).Cells(n).Value), CStr(grid.Rows(0).Cells(n).Value))
            Next
            For n As Integer = 8 To 10
                Assert.Null(grid.Rows(0).Cells(n).Value)
            Next
        End Using
    End Sub

    <Fact> Public Sub RemoveAsksThenRemovesSelectedEntryOnlyOnYes()
        Using form As AcuteMigraineForm = ShownForm()
            Dim grid As DataGridView = form.MigraineListDataGridView
            form.AddButton.PerformClick()
            form.AddButton.PerformClick()
            grid.Rows(1).Selected = True
            Dim count As Integer = grid.Rows.Count
            Assert.Equal({"Are you sure you want to remove the selected row?"}, Answering(DialogResult.No, AddressOf form.RemoveButton.PerformClick))
            Assert.Equal(count, grid.Rows.Count)
            ' The row itself is kept, so the check after Yes shows that this row, not another,
            ' went.
            Dim selected As DataGridViewRow = grid.SelectedRows(0)
            Answering(DialogResult.Yes, AddressOf form.RemoveButton.PerformClick)
            Assert.Equal(count - 1, grid.Rows.Count)
            Assert.DoesNotContain(selected, grid.Rows.Cast(Of DataGridViewRow))
        End Using
    End Sub

    <Fact> Public Sub CalendarBoldsEveryStartDateAndSkipsOneThatIsNotADate()
        Using form As AcuteMigraineForm = ShownForm()
            Dim grid As DataGridView = form.MigraineListDataGridView
            grid.Rows.Insert(0, New Object() {#3/4/2026 9:30:00 PM#})
            ' A text value sits between two dates; UpdateCalendar must pass over it and still bold
            ' both dates.
            grid.Rows.Insert(0, New Object() {"not a date"})
            grid.Rows.Insert(0, New Object() {#5/6/2026 7:00:00 AM#})
            form.UpdateCalendar()
            ' Only the day is compared, so 9:30 PM on 3/4/2026 matches #3/4/2026#.
            Dim bolded As Date() = form.MigraineMonthCalendar.BoldedDates.Select(Function(d) d.Date).ToArray()
            Assert.Contains(#3/4/2026#, bolded)
            Assert.Contains(#5/6/2026#, bolded)
        End Using
    End Sub

    ' Keep: what SaveSettings writes to the real settings file comes back in order through LoadSettings,
    ' and stays when another row is then selected.
    ' The test command starts from a new data folder, so the settings hold their defaults, as on a first start.
    <Fact> Public Sub KeepSavesEntriesAndLoadsThemBackInOrder()
        Dim saved As Object()()
        Using form As AcuteMigraineForm = ShownForm()
            Dim grid As DataGridView = form.MigraineListDataGridView
            ' Cells left out of Add stay Nothing, so the comparison below also covers empty cells
            ' surviving the round trip.
            grid.Rows.Add("1/2/2026 8:00:00 AM", "7", "Left", "True", Nothing, Nothing, "True")
            grid.Rows.Add("1/3/2026 9:00:00 PM", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "a note")
            ' Cell values are taken before SaveSettings, as the expected result after loading.
            saved = grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray()).ToArray()
            form.SaveSettings()
        End Using
        ' Save writes to the settings file and Reload reads it back, so the second form loads from
        ' the file rather than from memory.
        Global.AcuteMigraine.My.MySettings.Default.Save()
        Global.AcuteMigraine.My.MySettings.Default.Reload()
        Using form As AcuteMigraineForm = ShownForm()
            Dim grid As DataGridView = form.MigraineListDataGridView
            Assert.Equal(2, grid.Rows.Count)
            ' Moving the current cell to row 1 checks that changing the selection leaves the
            ' loaded values as they were.
            grid.CurrentCell = grid.Rows(1).Cells(0)
            For n As Integer = 0 To 1
                Assert.Equal(saved(n), grid.Rows(n).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray())
            Next
        End Using
    End Sub

    ' Update check: a version that is not newer is kept and asks nothing; a newer one asks, No
    ' downloads nothing and Yes downloads the installer zip into Temp and takes the installer out of it.
    <Fact> Public Sub UpdateCheckKeepsServedVersionAndAsksOnlyWhenNewer()
        Dim versionFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Example_Software", "acutemigraine_version.txt")
        Dim zip As String = Path.Combine(Path.GetTempPath(), "AcuteMigraine Installer.zip")
        Dim installer As String = Path.Combine(Path.GetTempPath(), "AcuteMigraine Installer.exe")
        Dim ask As String = "Would you like to download and install the new version?"
        ' Leftovers from an earlier run are removed, so the checks on zip and installer see only
        ' what this test downloads.
        File.Delete(zip)
        File.Delete(installer)
        Assert.Empty(Answering(DialogResult.No, AddressOf Version.Main))
        Assert.Equal("1.0.0.0", File.ReadAllText(versionFile))
        Try
            File.WriteAllText(Path.Combine(Site, "version.html"), "10.0.0.0")
            Assert.Equal({ask}, Answering(DialogResult.No, AddressOf Version.Main))
            File.WriteAllText(Path.Combine(Site, "version.html"), "1.0.0.1")
            File.Delete(Path.Combine(Site, "AcuteMigraine Installer.zip"))
            Using served As ZipArchive = ZipFile.Open(Path.Combine(Site, "AcuteMigraine Installer.zip"), ZipArchiveMode.Create)
                Using entry As New StreamWriter(served.CreateEntry("AcuteMigraine Installer.exe").Open())
                    entry.Write("installer")
                End Using
            End Using
            Assert.Equal({ask}, Answering(DialogResult.No, AddressOf Version.Main))
            ' With No, nothing is downloaded into Temp.
            Assert.False(File.Exists(zip))
            ' This installer is not a program that Mono can start, so the error shows next.
            Assert.Equal({ask, "Error establishing connection to update website."}, Answering(DialogResult.Yes, AddressOf Version.Main))
            ' With Yes, the zip was downloaded into Temp and the installer taken out of it.
            Assert.Equal("installer", File.ReadAllText(installer))
        Finally
            ' Restored so that Form Load in the other tests again sees a version that is not
            ' newer.
            File.WriteAllText(Path.Combine(Site, "version.html"), "1.0.0.0")
        End Try
    End Sub

    <Fact> Public Sub UpdateCheckShowsErrorWhenNoSiteAnswers()
        ' Starting and stopping a listener gives a port on which nothing listens, so connections
        ' through the proxy are refused.
        Dim closed As New TcpListener(IPAddress.Loopback, 0)
        closed.Start()
        closed.Stop()
        Try
            WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", CType(closed.LocalEndpoint, IPEndPoint).Port)
            Assert.Equal({"Error establishing connection to update website."}, Answering(DialogResult.OK, AddressOf Version.Main))
        Finally
            WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", SitePort)
        End Try
    End Sub
End Class
