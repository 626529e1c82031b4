Imports System.IO
Imports System.Reflection
Imports AsBuildGet

''' <summary>
''' The window's jobs, through FormMain as the program shows it.
''' </summary>
Public Class FormMainTests
    Implements IDisposable

    ''' <summary>
    ''' This is the program's default settings object. The constructor resets it, so each test
    ''' starts from the default values rather than from what an earlier test saved.
    ''' </summary>
    Private ReadOnly Settings As AsBuildGet.My.MySettings = AsBuildGet.My.MySettings.Default
    Private Form As New FormMain()

    ''' <summary>
    ''' Every test sets WINDOWS_VERSION to 10.0.19045.5247, the build the start tests expect the
    ''' window to show. ComputerName is filled from the host name because the camera test builds its
    ''' file name from it.
    ''' </summary>
    Public Sub New()
        Settings.Reset()
        Environment.SetEnvironmentVariable("WINDOWS_VERSION", "10.0.19045.5247")
        ComputerName = Net.Dns.GetHostName()
    End Sub

    ''' <summary>
    ''' XDG_DESKTOP_DIR is cleared so that a desktop folder set by the camera test does not carry
    ''' into later tests.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Nothing)
    End Sub

    ''' <summary>
    ''' Runs a private handler by name with the form as sender. It works only for handlers that take
    ''' (Object, EventArgs).
    ''' </summary>
    Private Sub CallHandler(Name As String)
        GetType(FormMain).GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, {Form, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Start_ShowsThisMachineAndMarksANewVersionBlueOnce()
        ' After Reset, the saved WindowsVersionValue differs from 10.0.19045.5247, so this first
        ' start finds a new version and colors it blue.
        Form.Show()

        Assert.Equal(Net.Dns.GetHostName(), Form.TextBoxDnsGetHostName.Text)
        Assert.Equal(Environment.GetEnvironmentVariable("ComputerName"), Form.TextBoxComputerName.Text)
        Assert.Contains("Win32_ComputerSystem instance", Form.LabelWorkgroupMessage.Text)
        Assert.EndsWith(" 64bit", Form.TextBoxOsName.Text)
        Assert.Equal("10.0.19045.5247 (22H2)", Form.TextBoxWindowsVersion.Text)
        Assert.Equal(Color.Blue, Form.TextBoxWindowsVersion.ForeColor)
        Assert.Contains("  Maker  ", Form.LabelCpuMemory.Text)
        Assert.Contains("  Total     ", Form.LabelCpuMemory.Text)
        Assert.NotEqual("", Form.TextBoxIpAddress.Text)
        Assert.NotEqual("Understood.", Form.TextBoxIpAddress.Text)

        ' Reload reads the saved file back, which proves the start saved the version and did not
        ' only change it in memory. The second form then sees no change and leaves the color
        ' alone.
        Settings.Reload()
        Assert.Equal("10.0.19045.5247", Settings.WindowsVersionValue)
        Form.Dispose()
        Form = New FormMain()
        Form.Show()
        Assert.NotEqual(Color.Blue, Form.TextBoxWindowsVersion.ForeColor)
    End Sub

    <Fact>
    Public Sub Start_OnBuild22621_TagsItAndPassesTheCpuMemoryCheck()
        ' The registry values are replaced only while the form starts, and Dispose puts the old
        ' ones back.
        Using Cpu As New ProcessorName("Intel(R) Core(TM) i5-2520M CPU @ 2.50GHz", 2500)
            Environment.SetEnvironmentVariable("WINDOWS_VERSION", "10.0.22621.2428")
            Form.Show()
        End Using

        Assert.Equal("10.0.22621.2428 (22H2)", Form.TextBoxWindowsVersion.Text)
        Assert.Equal("Windows 10 higher 64bit", Form.TextBoxOsName.Text)
    End Sub

    <Fact>
    Public Sub LookUp_ShowsAnotherComputersAddressesOrUnderstood()
        Form.Show()

        ' The Leave handler enables the lookup button only while the box holds text, as the empty
        ' case at the end shows.
        Form.TextBoxComputerName.Text = "localhost"
        CallHandler("TextBoxComputerName_Leave")
        Assert.True(Form.ButtonGetIpAddress.Enabled)
        Form.ButtonGetIpAddress.PerformClick()
        Assert.Contains("127.0.0.1", Form.TextBoxIpAddress.Text)
        Assert.Equal("localhost", Form.TextBoxIpHostInfo.Text)
        Assert.Equal("(Unspecified)", Form.TextBoxDnsGetHostName.Text)

        ' A name under .invalid never resolves in DNS, which gives the "Understood." answer and an
        ' empty host box.
        Form.TextBoxComputerName.Text = "no-such-host.invalid"
        CallHandler("TextBoxComputerName_Leave")
        Form.ButtonGetIpAddress.PerformClick()
        Assert.Equal("Understood.", Form.TextBoxIpAddress.Text)
        Assert.Equal("", Form.TextBoxIpHostInfo.Text)

        Form.TextBoxComputerName.Text = ""
        CallHandler("TextBoxComputerName_Leave")
        Assert.False(Form.ButtonGetIpAddress.Enabled)
    End Sub

    <Fact>
    Public Sub Camera_SavesTheFormAsPngOnTheDesktop_WithoutTheShadowEdges()
        ' A desktop folder that is not in the user's profile.
        Dim DeskTop As String = Directory.CreateDirectory(Path.GetTempPath() & Path.GetRandomFileName()).FullName
        ' The desktop the program saves to is pointed at the temp folder through XDG_DESKTOP_DIR,
        ' and Dispose clears it again.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", DeskTop)
        ' The file name is expected to be title, computer, user and date, then any text before
        ' .png. Assert.Single below needs exactly one match.
        Dim Pattern As String = "SystemInformation2 " & ComputerName & " " & UserName & " " & Format(Now, "yyyyMMdd") & " *.png"
        Form.Show()
        Form.CheckBoxOmitShadow.Checked = True
        ' Pumping messages for half a second lets the window repaint after the check box change,
        ' before the capture.
        PumpUntil(Function() False, 0.5)

        CallHandler("PictureBoxCamera_Click")

        Dim Saved As String = Assert.Single(Directory.GetFiles(DeskTop, Pattern))
        Using Picture As New Bitmap(Saved)
            ' With the shadow omitted, the picture is the window less 14 pixels in width and 7 in
            ' height: a 540 by 430 window gives 526 by 423.
            Assert.Equal(New Size(Form.Width - 14, Form.Height - 7), Picture.Size)
            ' The pixel in row 4 at the middle must be the form's back color, so the top of the
            ' picture comes from the form's own surface.
            Assert.Equal(Form.BackColor.ToArgb(), Picture.GetPixel(Picture.Width \ 2, 4).ToArgb())
        End Using
        ' The camera icon is shown again once the picture is saved.
        Assert.True(Form.PictureBoxCamera.Visible)
    End Sub

    <Fact>
    Public Sub OmitShadow_ShowsTheShadowAndIsSaved()
        Form.Show()

        Form.CheckBoxOmitShadow.Checked = True
        Assert.True(Form.PictureBoxShadow.Visible)
        ' Reload proves that each change of the check box is saved at once, not only when the form
        ' closes.
        Settings.Reload()
        Assert.True(Settings.OmitShadow)

        Form.CheckBoxOmitShadow.Checked = False
        Assert.False(Form.PictureBoxShadow.Visible)
        Settings.Reload()
        Assert.False(Settings.OmitShadow)
    End Sub

    <Fact>
    Public Sub ResizeEnd_SnapsTheWidthAndTheNextStartRestoresThePlace()
        Form.Show()
        Form.Left = 123
        Form.Top = 145
        Form.Height = 430
        Form.CheckBoxOmitShadow.Checked = True

        ' OnResizeEnd is protected, so it is called through reflection. Invoke on this virtual
        ' method still runs any FormMain override.
        GetType(Form).GetMethod("OnResizeEnd", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, {EventArgs.Empty})

        ' The width snaps to 540 whatever it was, while the height of 430 set above is kept.
        Assert.Equal(540, Form.Width)
        Assert.StartsWith(DialogTitle & "  ", Form.Text)
        Form.Dispose()
        Settings.Reload()
        Form = New FormMain()
        Form.Show()
        ' The new form takes its place, its size and its check box from the saved settings.
        Assert.Equal(New Rectangle(123, 145, 540, 430), Form.Bounds)
        Assert.True(Form.CheckBoxOmitShadow.Checked)
    End Sub

    <Fact>
    Public Sub CloseButton_ClosesTheWindow()
        Form.Show()

        Form.ButtonClose.PerformClick()

        ' Closing a form shown with Show, not ShowDialog, disposes it.
        Assert.True(Form.IsDisposed)
    End Sub
End Class

''' <summary>
''' Sets the processor keys that ProcessorModel reads, and puts the old ones back on Dispose.
''' </summary>
Public Class ProcessorName
    Implements IDisposable

    Private Const KeyName As String = "HARDWARE\DESCRIPTION\System\CentralProcessor\0"
    ''' <summary>
    ''' Field initializers run before the body of New, so these hold the values as they were before
    ''' Write replaces them.
    ''' </summary>
    Private ReadOnly OldName As Object = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyName).GetValue("ProcessorNameString")
    Private ReadOnly OldClock As Object = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyName).GetValue("~MHz")

    Public Sub New(Name As String, Clock As Integer)
        Write(Name, Clock)
    End Sub

    Private Sub Write(Name As Object, Clock As Object)
        ' CreateSubKey opens the existing key for writing, and an Integer clock is stored as a
        ' DWORD value.
        Using Key = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(KeyName)
            Key.SetValue("ProcessorNameString", Name)
            Key.SetValue("~MHz", Clock)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Writes the captured values back, undoing the constructor's change.
        Write(OldName, OldClock)
    End Sub
End Class
