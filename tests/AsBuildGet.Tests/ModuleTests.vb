Imports System.IO
Imports AsBuildGet

''' <summary>
''' The rules that the window's jobs rest on, module by module.
''' </summary>
Public Class ModuleTests

    <Fact>
    Public Sub ProcessorModel_SplitsIntelAmdAndUnknownNames()
        ' ProcessorModel reads the registry values that ProcessorName sets, so each Using block
        ' must end after the call. The result lands in CpuText.
        Using Cpu As New ProcessorName("Intel(R) Core(TM) i5-2520M CPU @ 2.50GHz", 2500)
            ProcessorModel("test", False)
        End Using
        ' The name "Intel(R) Core(TM) i5-2520M CPU @ 2.50GHz" gives Model Core i5-2520M and Clock
        ' 2.50GHz, which is taken from the name and not from the 2500 in ~MHz.
        Assert.Contains("  Maker  Intel" & vbCrLf & "  Model  Core i5-2520M" & vbCrLf & "  Clock  2.50GHz" & vbCrLf, CpuText)

        Using Cpu As New ProcessorName("AMD Athlon(tm) 64 X2 Dual-Core Processor TK-57", 1900)
            ProcessorModel("test", False)
        End Using
        ' With no "@" in the name, the clock comes from ~MHz instead: 1900 is shown as "1900 MHz".
        Assert.Contains("  Maker  AMD" & vbCrLf & "  Model  Athlon 64 TK-57" & vbCrLf & "  Clock  1900 MHz" & vbCrLf, CpuText)

        Using Cpu As New ProcessorName("AMD EPYC 7B13", 2450)
            ProcessorModel("test", False)
        End Using
        ' A known maker with a model that is not recognized gives (Unknown) for the model, but
        ' still shows the ~MHz clock.
        Assert.Contains("  Model  (Unknown)" & vbCrLf & "  Clock  2450 MHz" & vbCrLf, CpuText)

        Using Cpu As New ProcessorName("Genuine Processor", 1000)
            ProcessorModel("test", False)
        End Using
        ' With no known maker, all three lines read (Unknown), even though ~MHz holds 1000.
        Assert.Contains("  Maker  (Unknown)" & vbCrLf & "  Model  (Unknown)" & vbCrLf & "  Clock  (Unknown)" & vbCrLf, CpuText)
    End Sub

    <Fact>
    Public Sub MemorySize_ShowsTotalAvailableAndUsedInGigabytes()
        MemorySize("test", False)

        ' This is the total in gigabytes as the program shows it. For example, 8589934592 bytes /
        ' 1024^3 = 8, formatted as "8.0 GB" and right-aligned to eight characters.
        Dim Total As Decimal = My.Computer.Info.TotalPhysicalMemory / 1024 / 1024 / 1024
        ' The regex fixes the layout: dashed rules, the Memory heading, and three lines each made
        ' of a label, a tab and a right-aligned value with one decimal.
        Assert.Matches("^-+\r\n  Memory\r\n-+\r\n  Total     \t +\d+\.\d GB\r\n  Avalable  \t +\d+\.\d GB\r\n  Used      \t +\d+\.\d GB\r\n-+$", MemoryText)
        Assert.Contains(vbTab & Right("   " & Format(Total, "##0.0 GB"), 8) & vbCrLf, MemoryText)
    End Sub

    <Fact>
    Public Sub GetWorkgroup_NamesTheRoleAndTheSystemType()
        ' With no domain joined, Domain reads WORKGROUP and DomainRole 0 is named Standalone
        ' Workstation. PCSystemType is expected to be code 0, Unspecified, for this machine.
        GetWorkgroup("test")

        Assert.Contains("  Domain          WORKGROUP" & vbCrLf, WorkGroupMessage)
        Assert.Contains("  DomainRole      Standalone Workstation" & vbCrLf, WorkGroupMessage)
        Assert.Contains("  UserName        " & Environment.UserDomainName & "\" & Environment.UserName & vbCrLf, WorkGroupMessage)
        Assert.Contains("  PCSystemType    Unspecified" & vbCrLf, WorkGroupMessage)
        ' DialogMessage carries the same role, but with a tab after the label instead of spaces.
        Assert.Contains("DomainRole   " & vbTab & "Standalone Workstation" & vbCrLf, DialogMessage)
    End Sub

    <Fact>
    Public Sub GetCommandPromptVer_ReadsTheVersionOrTimesOut()
        Dim ComSpec As String = Environment.GetEnvironmentVariable("ComSpec")
        ' The version read is expected to follow WINDOWS_VERSION, and no WindowsVer.txt may remain
        ' on the desktop afterwards.
        Environment.SetEnvironmentVariable("WINDOWS_VERSION", "10.0.22000.2538")
        GetCommandPromptVer("test")
        Assert.Equal("10.0.22000.2538", WindowsVersionValue)
        Assert.False(File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "/WindowsVer.txt"))

        ' A desktop folder whose path holds a space.
        Environment.SetEnvironmentVariable("WINDOWS_VERSION", "10.0.22621.2428")
        ' A desktop path that holds a space must still work. Finally clears the variable even if
        ' the call throws.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Directory.CreateDirectory(Path.GetTempPath() & Path.GetRandomFileName() & "/My Desktop").FullName)
        Try
            GetCommandPromptVer("test")
        Finally
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Nothing)
        End Try
        Assert.Equal("10.0.22621.2428", WindowsVersionValue)

        ' With /bin/true as the shell, nothing is printed, so the version reads "Acquisition
        ' failed.". Finally restores the old ComSpec.
        Environment.SetEnvironmentVariable("ComSpec", "/bin/true")
        Try
            GetCommandPromptVer("test")
        Finally
            Environment.SetEnvironmentVariable("ComSpec", ComSpec)
        End Try
        Assert.Equal("Acquisition failed.", WindowsVersionValue)
    End Sub

    <Fact>
    Public Sub Switches_ResetThePositionAndTurnOnTheLog()
        ' Each case runs a method below under the given command line and expects 0. The third case
        ' gives no arguments and starts under a bare name.
        Assert.Equal(0, RunWithSwitches("ModuleTests.ReadSwitches", "/F /LogOut /Unknown"))
        Assert.Equal(0, RunWithSwitches("ModuleTests.ReadSwitchesInOtherCase", "/formpositionreset /logout"))
        Assert.Equal(0, RunWithSwitches("ModuleTests.ReadBareName", "", "AsBuildGetTests"))
    End Sub

    ''' <summary>
    ''' Run by Switches_... started by the bare name "AsBuildGetTests": no "\" and no ".".
    ''' </summary>
    Public Sub ReadBareName()
        Initialize("ModuleTests.ReadBareName")

        ' With no folder in the name, the folder is the current directory and the base name is
        ' joined to it.
        Assert.Equal(CurDir(), ExecutePathName)
        Assert.EndsWith("/AsBuildGetTests", ExecuteBaseName)
    End Sub

    ''' <summary>
    ''' Run by Switches_... with "/F /LogOut /Unknown". An IpAddress already set keeps the unknown
    ''' switch from its dialog.
    ''' </summary>
    Public Sub ReadSwitches()
        Dim Log As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "/SystemInformation2_LogOut.txt"
        ' Deleted first so that the checked text comes from this run only.
        File.Delete(Log)
        AsBuildGet.My.MySettings.Default.FormMain_Left = 5
        IpAddress = "set"

        Initialize("ModuleTests.ReadSwitches")

        ' /F resets both position settings to 300, overwriting the 5 set above.
        Assert.Equal(300, AsBuildGet.My.MySettings.Default.FormMain_Left)
        Assert.Equal(300, AsBuildGet.My.MySettings.Default.FormMain_Top)
        Assert.True(LogOutFlag)
        ' Each argument is kept followed by one space, so the text ends in a space.
        Assert.Equal("/F /LogOut /Unknown ", CommandLineArgumentAll)
        Assert.Contains("ModuleTests.ReadSwitches  Start  " & DialogTitle, File.ReadAllText(Log))
    End Sub

    ''' <summary>
    ''' Run by Switches_... with "/formpositionreset /logout": the first is read in any case, the
    ''' second only as "/LogOut".
    ''' </summary>
    Public Sub ReadSwitchesInOtherCase()
        AsBuildGet.My.MySettings.Default.FormMain_Top = 5
        IpAddress = "set"

        Initialize("ModuleTests.ReadSwitchesInOtherCase")

        ' /formpositionreset in lower case still resets Top to 300, while /logout leaves logging
        ' off.
        Assert.Equal(300, AsBuildGet.My.MySettings.Default.FormMain_Top)
        Assert.False(LogOutFlag)
        Assert.Equal("SystemInformation2", ProgramTitle)
    End Sub
End Class
