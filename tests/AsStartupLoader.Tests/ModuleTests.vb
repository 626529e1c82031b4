Imports System.IO
Imports System.Reflection
Imports AsStartupLoader

''' <summary>
''' The rules that the jobs rest on, module by module.
''' </summary>
Public Class ModuleTests
    Inherits Rows

    <Fact>
    Public Sub FuncEnvironmentCharacterChange_ExpandsEachPlaceOfANameAndLogsWhatItCannot()
        ' Both expected values come from the process environment, so the test holds whatever HOME
        ' and UserName are set to on the machine.
        Dim Home As String = Environment.GetEnvironmentVariable("HOME")
        Dim User As String = Environment.GetEnvironmentVariable("UserName")
        ' Text with no % comes back unchanged.
        Assert.Equal("/usr/local", FuncEnvironmentCharacterChange("test", "/usr/local", "PathName1"))
        Assert.Equal(Home, FuncEnvironmentCharacterChange("test", "%HOME%", "PathName1"))
        Assert.Equal(Home & "/jobs", FuncEnvironmentCharacterChange("test", "%HOME%/jobs", "PathName1"))
        Assert.Equal("/srv/" & User & "/jobs", FuncEnvironmentCharacterChange("test", "/srv/%UserName%/jobs", "PathName1"))
        ' Each %NAME% pair is replaced wherever it stands, so "%HOME%/%UserName%" becomes Home &
        ' "/" & User.
        Assert.Equal(Home & "/" & User, FuncEnvironmentCharacterChange("test", "%HOME%/%UserName%", "PathName1"))

        ' As after an earlier "No": the failure is logged, and no dialog is shown.
        GetType(FormMain).Assembly.GetType("AsStartupLoader.FunctionEnvironmentCharacterChange").GetField("ErrorsContinueFlag", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, True)
        ' A name with no value is left as written.
        Assert.Equal("/srv/%NO_SUCH_NAME%/jobs", FuncEnvironmentCharacterChange("test", "/srv/%NO_SUCH_NAME%/jobs", "PathName2"))
        ' A lone % with no partner is also left as written.
        Assert.Equal("/srv/50%off", FuncEnvironmentCharacterChange("test", "/srv/50%off", "PathName3"))
        ' LogOutFlag is still false here, yet an error log must exist, so failures are logged
        ' whether or not /LogOut was given.
        Assert.False(LogOutFlag)
        ' Assert.Single requires exactly one error log on the desktop; it is read as Shift_JIS.
        Dim ErrorLog As String = File.ReadAllText(Assert.Single(Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "* LogErrorOut *.txt")), Text.Encoding.GetEncoding("Shift_JIS"))
        Assert.Contains("%NO_SUCH_NAME% が未設定です。", ErrorLog)
        Assert.Contains("対になる % が見つかりません。", ErrorLog)
    End Sub

    <Fact>
    Public Sub FuncFolderResolution_PutsEachFolderOnALineOfItsOwn()
        ' With 2 and 2, the second folder is indented four spaces and each deeper one two more,
        ' each starting with its own "\".
        Assert.Equal("C:\Users" & vbCrLf & "    \Aya" & vbCrLf & "      \start.bat", FuncFolderResolution("test", "C:\Users\Aya\start.bat", "", 2, 2))
        ' A UNC path keeps its leading "\\" on the first line.
        Assert.Equal("\\server" & vbCrLf & "    \share" & vbCrLf & "      \tool", FuncFolderResolution("test", "\\server\share\tool", "", 2, 2))
        ' A path with no "\" stays on one line behind the given prefix.
        Assert.Equal("Path: tools", FuncFolderResolution("test", "tools", "Path: ", 2, 2))
    End Sub

    <Fact>
    Public Sub GetCommandPromptVer_ReadsTheSecondLineOfVer()
        ' This differs from the 10.0.19045.5247 that Rows sets, so a match shows that this call
        ' read it.
        Environment.SetEnvironmentVariable("WINDOWS_VERSION", "10.0.22631.4602")

        GetCommandPromptVer("test")

        Assert.Equal("10.0.22631.4602", WindowsVersionValue)

        ' A desktop folder whose path holds a space.
        Environment.SetEnvironmentVariable("WINDOWS_VERSION", "10.0.26100.2605")
        ' The desktop is moved to a folder whose path holds a space.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Directory.CreateDirectory(Folder & "/My Desktop").FullName)
        Try
            GetCommandPromptVer("test")
        Finally
            ' It is cleared in Finally so that later tests use the usual desktop again.
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Nothing)
        End Try
        Assert.Equal("10.0.26100.2605", WindowsVersionValue)
    End Sub

    <Fact>
    Public Sub Switches_ResetEveryFormAndSetTheCursor()
        ' Switches are read from the command line, so each case runs in a child process; exit code
        ' 0 means the child's asserts passed.
        Assert.Equal(0, RunWithSwitches("ModuleTests.ReadSwitches", "/f /FormSettingShow /LogOut /Admin_CursorName=Aya"))
        Assert.Equal(0, RunWithSwitches("ModuleTests.ReadBareName", "", "AsStartupLoaderTests"))
    End Sub

    ''' <summary>
    ''' Run by Switches_... started by the bare name "AsStartupLoaderTests": no "\" and no ".".
    ''' </summary>
    Public Sub ReadBareName()
        Initialize("ModuleTests.ReadBareName")

        ' When the program is started by a bare name, its path name is the current directory.
        Assert.Equal(CurDir(), ExecutePathName)
        Assert.EndsWith("/AsStartupLoaderTests", ExecuteBaseName)
    End Sub

    ''' <summary>
    ''' Run by Switches_... with "/f /FormSettingShow /LogOut /Admin_CursorName=Aya".
    ''' </summary>
    Public Sub ReadSwitches()
        ' Positions start at 5 so that the reset to 300 by /f is visible.
        For Each Name As String In {"FormMain", "FormSetting", "FormGuide", "FormAdmin"}
            Settings(Name & "_Left") = 5
            Settings(Name & "_Top") = 5
        Next

        Initialize("ModuleTests.ReadSwitches")

        For Each Name As String In {"FormMain", "FormSetting", "FormGuide", "FormAdmin"}
            Assert.Equal(300, Settings(Name & "_Left"))
            Assert.Equal(300, Settings(Name & "_Top"))
        Next
        Assert.True(FormSettingShowFlag)
        Assert.True(LogOutFlag)
        ' Reload rereads the stored values, so the cursor name must have been saved and not only
        ' set in memory.
        Settings.Reload()
        Assert.Equal("Aya", Settings.CursorName)
        Dim Log As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "/AsStartupLoader_LogOut.txt"
        ' The log line holds the caller's name, Start, the title and the switches, each separated
        ' by two spaces.
        Assert.Contains("ModuleTests.ReadSwitches  Start  " & DialogTitle & "  /f /FormSettingShow /LogOut /Admin_CursorName=Aya ", File.ReadAllText(Log))
    End Sub

    <Fact>
    Public Sub CursorName_GivesTheWindowItsCursor()
        Settings.CursorName = "Mika"

        Form.Show()

        ' Once a cursor name is set, the shown window no longer uses the default cursor.
        Assert.NotEqual(Cursors.Default, Form.Cursor)
    End Sub
End Class
