Imports System.IO
Imports AsStartupLoader

''' <summary>
''' Settings reset for each test, rows that start a small script in a folder of the test's own,
''' and the program's own FormMain and FormSetting instances, closed after each test.
''' </summary>
Public MustInherit Class Rows
    Implements IDisposable

    Friend ReadOnly Settings As AsStartupLoader.My.MySettings = AsStartupLoader.My.MySettings.Default
    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly Form As FormMain

    Protected Sub New()
        Settings.Reset()
        FormSettingShowFlag = False
        LogOutFlag = False
        Environment.SetEnvironmentVariable("WINDOWS_VERSION", "10.0.19045.5247")
        Directory.CreateDirectory(Folder)
        File.WriteAllText(Folder & "/job.sh", "#!/bin/sh" & vbLf & "echo ""$(date +%s.%N) $*"" >> """ & Folder & "/launched.txt""" & vbLf)
        Process.Start("chmod", "+x """ & Folder & "/job.sh""").WaitForExit()
        Form = AsStartupLoader.My.MyProject.Forms.FormMain
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AsStartupLoader.My.MyProject.Forms.FormSetting = Nothing
        AsStartupLoader.My.MyProject.Forms.FormMain = Nothing
    End Sub

    ''' <summary>
    ''' Row N starts job.sh with the option "rowN".
    ''' </summary>
    Protected Sub SetRow(Bangou As Integer, Startup As Boolean, SecondLater As String)
        Settings("ProgramName" & Bangou) = "Job " & Bangou
        Settings("PathName" & Bangou) = Folder
        Settings("FileName" & Bangou) = "job.sh"
        Settings("Option" & Bangou) = "row" & Bangou
        Settings("SecondLater" & Bangou) = SecondLater
        Settings("StartupFlag" & Bangou) = Startup
    End Sub

    ''' <summary>
    ''' Shows the window with row N a start-up row behind a start delay, clicks Cancel half a
    ''' second in, and waits for the pass to end; true when it ended.
    ''' </summary>
    Protected Function ShowAndCancelTheStartDelay(Bangou As Integer, StartDelayTime As Integer) As Boolean
        SetRow(Bangou, True, "0")
        Settings.StartDelay = True
        Settings.StartDelayTime = StartDelayTime
        Dim Clicker As New Timer With {.Interval = 500}
        AddHandler Clicker.Tick, Sub()
                                     Clicker.Dispose()
                                     Form.ButtonCancel.PerformClick()
                                 End Sub
        Clicker.Start()
        Form.Show()
        Return PumpUntil(Function() Not Form.ButtonCancel.Enabled, 10)
    End Function

    ''' <summary>
    ''' Each launch of job.sh: the Unix time it started, then its arguments.
    ''' </summary>
    Protected Function Launched() As String()
        Return If(File.Exists(Folder & "/launched.txt"), File.ReadAllLines(Folder & "/launched.txt"), New String() {})
    End Function

    Protected Shared Function UnixNow() As Double
        Return (Date.UtcNow - New Date(1970, 1, 1)).TotalSeconds
    End Function

    Protected Shared Function StartedAt(Line As String) As Double
        Return Val(Line.Split(" "c)(0))
    End Function
End Class
