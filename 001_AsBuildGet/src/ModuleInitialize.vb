''' <summary>
''' Holds the program-wide state that the other modules read and write. Identity values are taken
''' from DNS, the environment and the running process when the module is first used. It also holds
''' flags set from the command line and report strings such as DialogMessage, WorkGroupMessage and
''' MemoryText, which the report routines fill. Initialize sets the title and version, reads the
''' start parameters, then logs the start.
''' </summary>
Module ModuleInitialize
    Public  DnsGetHostName As String = System.Net.Dns.GetHostName()
    Public  ComputerName As String = System.Net.Dns.GetHostName()
    ''' <summary>
    ''' Taken from the environment rather than from DNS, so it need not equal ComputerName.
    ''' </summary>
    Public  RealComputerName As String =
                System.Environment.ExpandEnvironmentVariables("%ComputerName%")
    Public  UserName As String = Environment.GetEnvironmentVariable("UserName")
    Public  ProgramName As String =
                System.Diagnostics.Process.GetCurrentProcess().ProcessName & ".exe"
    Public  ProgramTitle As String = System.Diagnostics.Process.GetCurrentProcess().ProcessName
    Public  ProgramVersion As String = ""
    Public  DialogTitle As String = ""
    Public  DialogTitlePrefix As String = ""
    Public  DialogMessage As String = ""
    Public  DialogAnswer As Integer = 0
    Public  DebugModeFlag As Boolean = False
    Public  ExecutePathFileName As String = ""
    Public  ExecutePathName As String = ""
    ''' <summary>
    ''' Built from the process name at startup; Initialize later changes ProgramTitle, but this name
    ''' keeps the old value.
    ''' </summary>
    Public  ManualFileName As String = ProgramTitle & "_Manual.pdf"

    Public  ExecuteFileName As String = ""
    Public  ExecuteBaseName As String = ""
    Public  LogOutFlag As Boolean = False
    Public  CommandLineArgumentAll As String = ""
    Public  HelpMessage As String
    Public  ConfigBaseName As String = ""
    Public  ResolutionPathName As String = ""
    Public  IpAddress As String = ""
    Public  WorkGroupMessage As String = ""
    Public  FileOutFlag As Boolean = False
    Public  AutoCloseFlag As Boolean = False
    Public  CpuText As String = ""
    Public  MemoryText As String = ""


    Public Sub Initialize(CallModule As String)
        ' The method's own name is passed on as the caller label for the parameter reading and the
        ' log line.
        Dim MethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name

        ' From here on, LogOut names its file after this title instead of the process name.
        ProgramTitle = "SystemInformation2"
        ProgramVersion = "Ver 0.00  2020-04-25  Sat  17:31:19"
        ProgramVersion = "Ver 1.00  2022-07-28  Thu  21:02:19"
        ProgramVersion = "Ver 1.39  2023-02-16  Thu  22:45:19"
        ProgramVersion = "Ver 1.40  2023-12-24  Sun  12:28:19"
        ProgramVersion = "Ver 1.41  2023-12-24  Sun  12:51:19"
        ProgramVersion = "Ver 1.42  2024-02-25  Sun  02:38:19"
        ProgramVersion = "Ver 1.43  2024-02-25  Sun  18:22:19"
        ' Only the last version string counts. Left(…, 9) keeps "Ver 1.43 ", so the title ends in
        ' the exe name, two spaces and that text.
        DialogTitle = DialogTitlePrefix & ProgramName & "  " & Left(ProgramVersion, 9)

        StartParameterAcquisition(MethodName)

        ' The start message goes to the log once the switches are read, so /LogOut records it.
        LogOut(MethodName, CallModule & "  Start  " & DialogTitle & "  " & CommandLineArgumentAll)
    End Sub
End Module
