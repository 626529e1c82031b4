Module ModuleGetVersionEx

    ''' <summary>
    ''' Name of the running system, set by GetVersionEx.
    ''' </summary>
    Public GetWindowsname As String = ""

    ''' <summary>
    ''' Names the system from the platform and the major and minor version that the Win32
    ''' GetVersionEx call reports, read through Environment.OSVersion. Other systems keep their
    ''' own version string, such as "Unix 6.1.0.0".
    ''' </summary>
    Public Sub GetVersionEx(ByVal CallModule As String)
        Dim OsVersion As OperatingSystem = Environment.OSVersion

        GetWindowsname = OsVersion.VersionString
        If OsVersion.Platform = PlatformID.Win32NT Then
            Select Case OsVersion.Version.Major & "." & OsVersion.Version.Minor
                Case "10.0"
                    GetWindowsname = "Windows 10"
                Case "6.3"
                    GetWindowsname = "Windows 8.1"
                Case "6.2"
                    GetWindowsname = "Windows 8"
                Case "6.1"
                    GetWindowsname = "Windows 7"
                Case "6.0"
                    GetWindowsname = "Windows Vista"
                Case "5.1"
                    GetWindowsname = "Windows XP"
            End Select
        End If
    End Sub

End Module
