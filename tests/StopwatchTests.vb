''' <summary>
''' Drives the stopwatch window through its menu items and buttons, then reads its labels and lap
''' list to check the displayed time, the menu captions and the About and help windows. Most tests
''' create and show a Form1 directly. Tests that expect another window to open first arm WhenOpen,
''' whose polling timer finds that window once messages are pumped and passes it to a callback.
''' Elapsed turns displayed times into TimeSpan values so they can be compared as durations rather
''' than as strings.
''' </summary>
Public Class StopwatchTests

    Private Shared Function Elapsed(text As String) As TimeSpan
        ' The format requires exactly two-digit hours, minutes and seconds and three-digit
        ' milliseconds, so any text that is padded differently throws instead of parsing.
        Return TimeSpan.ParseExact(text, "hh\:mm\:ss\.fff", Nothing)
    End Function

    ' Runs action on the first open form of type T once the message loop that follows shows it.
    Private Shared Sub WhenOpen(Of T As Form)(action As Action(Of T))
        ' The timer checks every 100 ms. Stopping it before calling the action makes the action
        ' run once, even if the action itself pumps messages.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim found = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If found IsNot Nothing AndAlso found.Visible Then
                                       timer.Stop()
                                       action(found)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    <Fact>
    Public Sub StartShowsTheWindowAndExitEndsTheProgram()
        Dim title As String = Nothing, time As String = Nothing
        WhenOpen(Of WMstopwatch.Form1)(Sub(f)
                                           title = f.Text
                                           time = f.Label_time.Text
                                           f.Button_exit.PerformClick()
                                       End Sub)
        ' The asserts below rely on Main pumping messages until the queued action clicks exit, so
        ' that title and time are filled in by then.
        WMstopwatch.Form1.Main()
        Assert.Equal("WMstopwatch", title)
        Assert.Equal("00:00:00.000", time)
    End Sub

    <Fact>
    Public Sub StartStopTimesAndRecordsTheStopTime()
        Using f As New WMstopwatch.Form1()
            f.Show()
            f.mnuStartStop.PerformClick()
            Assert.Equal("ストップ", f.mnuStartStop.Text)
            Assert.Equal("ラップ", f.mnuLapReset.Text)
            Threading.Thread.Sleep(300)
            ' DoEvents lets pending ticks update Label_time after the 300 ms sleep, because the
            ' sleep alone processes no messages.
            Application.DoEvents()
            Assert.NotEqual("00:00:00.000", f.Label_time.Text)

            f.mnuStartStop.PerformClick()
            Assert.Equal("スタート", f.mnuStartStop.Text)
            Assert.Equal("リセット", f.mnuLapReset.Text)
            ' The sleep lies between start and stop, so the stopped time cannot be below 300 ms.
            Assert.True(Elapsed(f.Label_time.Text) >= TimeSpan.FromMilliseconds(300))
            ' Stopping records exactly one lap entry, equal to the final displayed time.
            Assert.Equal(New Object() {f.Label_time.Text}, f.ListBox_lap.Items.Cast(Of Object)())
        End Using
    End Sub

    <Fact>
    Public Sub LapKeepsRunningAndResetClears()
        Using f As New WMstopwatch.Form1()
            f.Show()
            f.mnuStartStop.PerformClick()
            f.mnuLapReset.PerformClick()
            Threading.Thread.Sleep(20)
            ' While the stopwatch is running, this button records laps instead of resetting. The
            ' two laps are taken 20 ms apart, so the second must be larger.
            f.mnuLapReset.PerformClick()
            Assert.Equal("ストップ", f.mnuStartStop.Text)
            Assert.Equal(2, f.ListBox_lap.Items.Count)
            Assert.True(Elapsed(f.ListBox_lap.Items(1)) > Elapsed(f.ListBox_lap.Items(0)))

            f.mnuStartStop.PerformClick()
            f.mnuLapReset.PerformClick()
            Assert.Equal("00:00:00.000", f.Label_time.Text)
            Assert.Equal(0, f.ListBox_lap.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TimeWrapsHoursAndPadsEachField()
        Using f As New WMstopwatch.Form1()
            f.Show()
            f.mnuStartStop.PerformClick()
            ' The counter stand-in counts nanoseconds: move the start back 25 h 2 min 3 s and 4 ms.
            Dim field = GetType(WMstopwatch.Form1).GetField("startTime", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' 25 h 2 min 3.004 s is 90,123.004 s, or 90,123,004,000,000 ns. The expected "01"
            ' hours shows that whole days are dropped, and the last two millisecond digits allow
            ' for the time between the clicks.
            field.SetValue(f, CLng(field.GetValue(f)) - 90123004000000L)
            f.mnuStartStop.PerformClick()
            Assert.Matches("^01:02:03\.0[0-9][0-9]$", f.Label_time.Text)
        End Using
    End Sub

    <Fact>
    Public Sub VersionOpensAboutWithNameAndVersion()
        Dim name As String = Nothing, version As String = Nothing
        WhenOpen(Of WMstopwatch.About)(Sub(a)
                                           name = a.Label_name.Text
                                           version = a.Label_version.Text
                                           a.Close()
                                       End Sub)
        Using f As New WMstopwatch.Form1()
            f.Show()
            f.Button_version.PerformClick()
        End Using
        ' These are read after the click returns, so they hold values only if the About window
        ' opened and the handler ran during the click.
        Assert.Equal("WMstopwatch", name)
        ' Contains is used because the label holds the version after a prefix.
        Assert.Contains(GetType(WMstopwatch.About).Assembly.GetName().Version.ToString(), version)
    End Sub

    <Fact>
    Public Sub ContentsOpensHelpOnTheHelpPage()
        Dim opened As Boolean = False
        WhenOpen(Of WMstopwatch.Help)(Sub(h)
                                          opened = True
                                          h.Close()
                                      End Sub)
        Using f As New WMstopwatch.Form1()
            f.Show()
            f.Button_contents.PerformClick()
            Assert.True(opened)
            Dim page = New Uri("file://" + f.helpFileName).LocalPath
            Assert.Contains("<title>WMstopwatch", IO.File.ReadAllText(page))
        End Using
    End Sub

End Class
