Imports System.IO
Imports System.Reflection
Imports AsStartupLoader

''' <summary>
''' The main window's jobs, through FormMain as the program shows it.
''' </summary>
Public Class FormMainTests
    Inherits Rows

    <Fact>
    Public Sub Start_ShowsTheRowsAndLaunchesEachAfterItsSecondLater()
        ' Row 2 waits 1.5 seconds and row 3 is not ticked for start-up, so only rows 1 and 2
        ' launch, in that order.
        SetRow(1, True, "0")
        SetRow(2, True, "1.5")
        SetRow(3, False, "0")
        Dim Shown As Double = UnixNow()

        Form.Show()

        Assert.Equal("Job 1", Form.CheckBoxStartup1.Text)
        Assert.Equal(Folder, Form.TextBoxPathName2.Text)
        Assert.Equal("row3", Form.TextBoxOption3.Text)
        ' The message loop must keep being pumped for the form's timers to fire. Assert.True fails
        ' if the count is not reached in time.
        Assert.True(PumpUntil(Function() Launched().Length = 2, 10))
        Assert.EndsWith(" row1", Launched()(0))
        Assert.EndsWith(" row2", Launched()(1))
        ' Row 2's launch must come at least its 1.5 seconds after the form was shown, and the
        ' upper bound of 5 leaves room for a slow machine.
        Assert.InRange(StartedAt(Launched()(1)) - Shown, 1.5, 5)
        Settings.Reload()
        ' A launched row records its time as yyyy/MM/dd, two spaces, then HH:mm:ss, both in the
        ' settings and in its text box. Row 3 never ran, so it stays empty.
        Assert.Matches("^" & Format(Now, "yyyy/MM/dd") & "  \d\d:\d\d:\d\d$", Settings.LastDateTime2)
        Assert.Equal(Settings.LastDateTime2, Form.TextBoxLastDateTime2.Text)
        Assert.Equal("", Settings.LastDateTime3)
    End Sub

    <Fact>
    Public Sub Start_SkipsAnOnlyOnceRowThatRanToday()
        SetRow(1, True, "0")
        SetRow(2, True, "0")
        Settings.OnlyOnceFlag1 = True
        ' Row 1 last ran today at midnight and row 2 ran yesterday, so with both marked only-once,
        ' only row 2 may launch.
        Settings.LastDateTime1 = Format(Now, "yyyy/MM/dd") & "  00:00:00"
        Settings.OnlyOnceFlag2 = True
        Settings.LastDateTime2 = Format(Now.AddDays(-1), "yyyy/MM/dd  HH:mm:ss")

        Form.Show()

        Assert.True(PumpUntil(Function() Launched().Length = 1, 10))
        ' A further second of pumping makes sure row 1 does not start late.
        PumpUntil(Function() False, 1)
        Assert.EndsWith(" row2", Assert.Single(Launched()))
        ' The skipped row's Run button is expected to have this color.
        Assert.Equal(Color.FromArgb(240, 255, 240), Form.ButtonRun1.BackColor)
    End Sub

    <Fact>
    Public Sub StartDelay_CountsDownBeforeEachSecondLater()
        SetRow(1, True, "0")
        SetRow(2, True, "1")
        ' Text that is not a number is read as 0.
        SetRow(3, True, "x")
        ' A 1-second delay runs before the pass, so row 1, set to 0, starts at least 1 second
        ' after the form is shown.
        Settings.StartDelay = True
        Settings.StartDelayTime = 1
        Dim Shown As Double = UnixNow()

        Form.Show()

        Assert.True(PumpUntil(Function() Launched().Length = 3, 10))
        Assert.InRange(StartedAt(Launched()(0)) - Shown, 1, 5)
        ' Row 3, whose text is "x", launches once, read as 0 seconds.
        Assert.Single(Launched(), Function(Line) Line.EndsWith(" row3"))
        ' The last launch, row 2 at 1 second, comes about a second after the first one, and the
        ' lower bound of 0.9 allows for timer steps.
        Assert.InRange(StartedAt(Launched()(2)) - StartedAt(Launched()(0)), 0.9, 5)
        ' The countdown box ends at 0.0 once the delay has run out.
        Assert.Equal("0.0", Form.TextBoxStartDelay.Text)
    End Sub

    <Fact>
    Public Sub Cancel_DuringTheStartDelay_LaunchesNothing()
        ' After the cancel, nothing launches within a further second, and the countdown stops
        ' above 0.0.
        Assert.True(ShowAndCancelTheStartDelay(1, 3))
        PumpUntil(Function() False, 1)
        Assert.Empty(Launched())
        Assert.NotEqual("0.0", Form.TextBoxStartDelay.Text)
    End Sub

    <Fact>
    Public Sub RunButton_LaunchesTheRowNowAndRecordsTheTime()
        ' Row 2 is not ticked for start-up, so only the click launches it. Waiting for Cancel to
        ' turn off lets the start-up pass finish first.
        SetRow(2, False, "")
        Form.Show()
        PumpUntil(Function() Not Form.ButtonCancel.Enabled, 5)

        Form.ButtonRun2.PerformClick()

        Assert.True(PumpUntil(Function() Launched().Length = 1, 5))
        Assert.EndsWith(" row2", Launched()(0))
        Assert.StartsWith(Format(Now, "yyyy/MM/dd") & "  ", Form.TextBoxLastDateTime2.Text)
        Settings.Reload()
        Assert.Equal(Form.TextBoxLastDateTime2.Text, Settings.LastDateTime2)
    End Sub

    <Fact>
    Public Sub PathBox_OpensTheFolderInTheFileManager()
        SetRow(1, False, "")
        Form.Show()

        ' One handler serves the path boxes, so the box to open is passed as the sender.
        GetType(FormMain).GetMethod("TextBoxPathName_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, {Form.TextBoxPathName1, EventArgs.Empty})

        Dim Listing As String = Environment.GetEnvironmentVariable("UserProfile") & "/FileManager.txt"
        ' Here the file manager writes a listing to FileManager.txt in UserProfile: a "== folder"
        ' line, then one line per file.
        Assert.True(PumpUntil(Function() File.Exists(Listing) AndAlso File.ReadAllText(Listing).Contains("== " & Folder & vbLf), 5))
        Assert.Contains(" job.sh" & vbLf, File.ReadAllText(Listing))
    End Sub

    <Fact>
    Public Sub BuildCheck_LogsANewVersionAndStartsAsBuildGet()
        Dim Log As String = Environment.GetEnvironmentVariable("UserProfile") & "/WindowsBuildNumber " & ComputerName & ".dat"
        ' Deleted first so that the wait below sees only this run's log.
        File.Delete(Log)
        Settings.BuildCheck = True
        ' A saved version older than the current 10.0.19045.5247 is expected to be logged and
        ' saved as the new value.
        Settings.WindowsVersionValue = "10.0.19044.1288"

        Form.Show()

        Assert.True(PumpUntil(Function() File.Exists(Log), 10))
        ' The log line holds the date with the short weekday in brackets, then the time and the
        ' new version.
        Assert.Matches("^\d{4}/\d\d/\d\d\([A-Z][a-z][a-z]\) \d\d:\d\d:\d\d 10\.0\.19045\.5247\r?\n$", File.ReadAllText(Log))
        Settings.Reload()
        Assert.Equal("10.0.19045.5247", Settings.WindowsVersionValue)
        Assert.True(StopAsBuildGet())
    End Sub

    ''' <summary>
    ''' Waits for the AsBuildGet.exe that the build check started to save its settings at the end
    ''' of its start, then ends it; true when it got that far.
    ''' </summary>
    Private Shared Function StopAsBuildGet() As Boolean
        ' The function waits for a user.config under ~/.local/share in a folder whose name holds
        ' AsBuildGet.exe_. pkill -f matches the full command line and runs either way, and the
        ' result reports only whether the file appeared.
        Dim Started As Boolean = PumpUntil(Function() Directory.GetFiles(Environment.GetEnvironmentVariable("HOME") & "/.local/share", "user.config", SearchOption.AllDirectories).Any(Function(Name) Name.Contains("AsBuildGet.exe_")), 20)
        Process.Start("pkill", "-f AsBuildGet.exe").WaitForExit()
        Return Started
    End Function

    <Fact>
    Public Sub AutoClose_ClosesTheWindowAfterThePass()
        Settings.AutoClose = True
        ' The window is held in a local so the wait below watches this same window.
        Dim Window As FormMain = Form

        Window.Show()

        ' With AutoClose set, the window disposes itself after the pass, with nothing clicked.
        Assert.True(PumpUntil(Function() Window.IsDisposed, 10))
    End Sub

    <Fact>
    Public Sub Closing_SavesThePlaceAndTheCheckBoxes()
        SetRow(1, False, "")
        Form.Show()
        ' Waits for the start-up pass to end before the form is changed.
        PumpUntil(Function() Not Form.ButtonCancel.Enabled, 5)
        Form.Left = 222
        Form.Top = 111
        Form.CheckBoxStartup1.Checked = True
        Form.CheckBoxOnlyOnce1.Checked = True
        Form.CheckBoxTopMost.Checked = True

        Form.ButtonClose.PerformClick()

        Settings.Reload()
        Assert.Equal(222, Settings.FormMain_Left)
        Assert.Equal(111, Settings.FormMain_Top)
        Assert.True(Settings.StartupFlag1)
        Assert.True(Settings.OnlyOnceFlag1)
        ' Minimized1 was never ticked, so it is saved as false.
        Assert.False(Settings.Minimized1)
        Assert.True(Settings.TopMost)
    End Sub

    <Fact>
    Public Sub Rows_PastTheLastFileNameAreHiddenAndTheHeightFollows()
        Settings.FileName9 = "job.sh"
        Form.Show()
        ' With FileName9 set, all nine rows show and the minimum height is 600.
        Assert.Equal(600, Form.MinimumSize.Height)
        Assert.True(Form.LabelBangou9.Visible)

        Settings.FileName9 = ""
        Settings.FileName7 = "job.sh"
        ' FormMainLoad can be called again to rebuild the rows from changed settings.
        Form.FormMainLoad("test")
        ' Two fewer rows take 120 pixels off the height: 600 for nine rows, 480 for seven, 360 for
        ' five.
        Assert.Equal(480, Form.Height)
        Assert.False(Form.ButtonRun8.Visible)
        Assert.True(Form.ButtonRun7.Visible)

        Settings.FileName7 = ""
        Form.FormMainLoad("test")
        ' Rows after the last row with a file name are hidden, and here that last row is row 5.
        Assert.Equal(360, Form.Height)
        Assert.False(Form.CheckBoxStartup6.Visible)
        Assert.True(Form.CheckBoxStartup5.Visible)
    End Sub
End Class
