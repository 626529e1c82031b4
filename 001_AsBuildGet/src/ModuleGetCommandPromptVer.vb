''' <summary>
''' Has the command interpreter named by ComSpec run `ver` with its output redirected to
''' WindowsVer.txt on the desktop, then polls until that file appears. It waits for the process to
''' end, reads the file as Shift_JIS and cuts the version number out of its second line into the
''' shared WindowsVersionValue. The file is deleted before the run, so the poll only sees fresh
''' output, and again after reading. If the file never appears, WindowsVersionValue gets a failure
''' text and nothing is read.
''' </summary>
Module ModuleGetCommandPromptVer

    Public WindowsVersionValue As String = ""

    Public Sub GetCommandPromptVer(ByVal CallModule As String)
        Dim DeskTopFolder As String = Environment.GetFolderPath(
            Environment.SpecialFolder.DesktopDirectory)

        '----------- ファイルの削除 -----------

        If System.IO.File.Exists(DeskTopFolder & "\WindowsVer.txt") Then
            ' A leftover file would end the wait loop at once and be read as this run's output.
            System.IO.File.Delete(DeskTopFolder & "\WindowsVer.txt")
        End If

        '----------- コマンドプロンプトで操作 -----------

        Dim ps As New System.Diagnostics.Process()

        ps.StartInfo.FileName = System.Environment.GetEnvironmentVariable("ComSpec")
        ps.StartInfo.UseShellExecute = False
        ps.StartInfo.RedirectStandardOutput = True
        ps.StartInfo.RedirectStandardInput = False
        ps.StartInfo.CreateNoWindow = True
        ' The target is quoted, so a desktop path with a space stays one word.
        ps.StartInfo.Arguments = "start /c ver > """ & DeskTopFolder & "\WindowsVer.txt"""

        '            コマンドプロンプトの起動
        ps.Start()

        '                   ファイル作成待ち
        Dim Wait As Integer = 0
        Dim TimeOutFlag As Boolean = False
        Do Until System.IO.File.Exists(DeskTopFolder & "\WindowsVer.txt")
            Wait += 1
            System.Threading.Thread.Sleep(100)
            ' Twenty polls of 100 ms cap the wait at about two seconds.
            If 20 <= Wait Then
                TimeOutFlag = True
                Exit Do
            End If
        Loop
        If TimeOutFlag Then
            WindowsVersionValue = "Acquisition failed."
            ps.Dispose()
            Exit Sub
        End If

        ' The file appears as soon as cmd opens it, so cmd's end is awaited before it is read.
        ps.WaitForExit(2000)
        ps.Dispose()

        Dim sr As New System.IO.StreamReader(DeskTopFolder &
            "\WindowsVer.txt",
            System.Text.Encoding.GetEncoding("Shift_JIS"))

        Dim SrText As String
        Dim LineCounter As Integer = 0
        While sr.Peek() > -1
            LineCounter += 1
            SrText = sr.ReadLine()
            ' For a line ending in "[Version 10.0.19045]", Left drops the "]" and Right keeps
            ' everything from two characters before the first dot, giving "10.0.19045".
            If LineCounter = 2 Then
                SrText = Left(SrText, Len(SrText) - 1)
                WindowsVersionValue = Right(SrText, Len(SrText) - _
                    InStr(SrText, ".") + 3)
            End If
        End While

        ' The reader is closed before the delete below, since the file is still open until then.
        sr.Close()

        '----------- ファイルの削除 -----------

        System.IO.File.Delete(DeskTopFolder & "\WindowsVer.txt")
    End Sub

End Module
