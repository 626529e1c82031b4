' Appends timestamped lines to a Shift_JIS log file on the desktop named after ProgramTitle, but
' only while LogOutFlag is set.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Text
Module ModuleLogOut

    ''' <summary>
    ''' Set by the first logged line, so an old log is deleted once per run and every later line
    ''' appends.
    ''' </summary>
    Private LogFileDeleteFlag As Boolean = False

    Public Sub LogOut(ByVal CallModule As String, ByVal LogData As String)
        If LogOutFlag Then
            Dim DeskTopPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            Dim LogFileName As String = ProgramTitle & "_LogOut.txt"

            If Not LogFileDeleteFlag And File.Exists(DeskTopPath & "\" & LogFileName) Then
                File.Delete(DeskTopPath & "\" & LogFileName)
            End If
            LogFileDeleteFlag = True

            ' The file is opened in append mode and closed again for each line.
            Dim sw As New StreamWriter(DeskTopPath & "\" & LogFileName, True, System.Text.Encoding.GetEncoding("Shift_JIS"))
            sw.Write(Format(Now, "yyyy/MM/dd") & "  " & DateTime.Now.ToString("HH:mm:ss.fff") & "  " & LogData & vbCrLf)
            sw.Close()
        End If
    End Sub
End Module
