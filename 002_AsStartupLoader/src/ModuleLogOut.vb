''' <summary>
''' Writes timestamped lines to a Shift_JIS text log on the user's desktop, named from ProgramTitle,
''' only while LogOutFlag is True. A module-level flag makes the first write in a process remove any
''' older log.
''' </summary>
Module ModuleLogOut

    ''' <summary>
    ''' Shared by every call in the process, and once set True it is never reset.
    ''' </summary>
    Dim LogFileDeleteFlag As Boolean = False

    ''' <summary>
    ''' Does nothing unless LogOutFlag is True.
    ''' </summary>
    Public Sub LogOut(CallModule As String, LogData As String)

        If LogOutFlag = False Then Exit Sub

        Dim DeskTopPathName As String
        Dim LogFileName As String

        '-------------------------------------------------------------------
        DeskTopPathName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
        LogFileName = ProgramTitle & "_LogOut.txt"
        ' The first write in each process deletes the previous run's log. Later writes append.
        If LogFileDeleteFlag = False Then
            If System.IO.File.Exists(DeskTopPathName & "\" & LogFileName) Then
                System.IO.File.Delete(DeskTopPathName & "\" & LogFileName)
            End If
        End If
        LogFileDeleteFlag = True
        ' The True argument opens the file for appending, and it is closed again after each entry.
        Dim LogOutStream As New System.IO.StreamWriter(
            DeskTopPathName & "\" & LogFileName,
            True,
            System.Text.Encoding.GetEncoding("Shift_JIS"))
        ' Each entry holds the date, the time to milliseconds and the text, separated by two
        ' spaces and ended with CRLF.
        LogOutStream.Write(Format(Now, "yyyy/MM/dd") & "  " & DateTime.Now.ToString("HH:mm:ss.fff") & "  " & LogData & vbCrLf)
        LogOutStream.Close()
    End Sub

End Module
