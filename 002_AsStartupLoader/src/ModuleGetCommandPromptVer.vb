Module ModuleGetCommandPromptVer
    ' WindowsバージョンをWindows7・8・10を区別するために、デスクトップにファイル書き出しをして判断する。
    ' コマンドプロンプトを起動して、デスクトップにWindowsVer.txt を書き出しする。
    ' WindowsVersionValue変数に文字列で返す。取得できない場合、WindowsVersionValue = "Acquisition failed."
    Public WindowsVersionValue As String = ""

    ''' <summary>
    ''' Sets WindowsVersionValue from the output of the cmd "ver" command, which is written to a
    ''' desktop file. It waits at most 20 x 100 ms, about 2 seconds, for the file, and as long
    ''' again for cmd to end.
    ''' </summary>
    Public Sub GetCommandPromptVer(CallModule As String)
        Const WindowsVersionFileName As String = "WindowsVer.txt"
        Dim DeskTopPathName As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
        Dim InputFileName As String = DeskTopPathName & "\" & WindowsVersionFileName

        ' The old file is removed first, so the wait loop cannot pick up a previous run's result.
        If System.IO.File.Exists(InputFileName) Then
            System.IO.File.Delete(InputFileName)
        End If

        Dim p As System.Diagnostics.Process = New System.Diagnostics.Process()
        With p.StartInfo
            .FileName = Environment.GetEnvironmentVariable("ComSpec")
            ' The target is quoted, so a desktop path with a space stays one word.
            .Arguments = "start /c ver > """ & DeskTopPathName & "\" & WindowsVersionFileName & """"
            .UseShellExecute = False
            .RedirectStandardOutput = True
            .RedirectStandardInput = False
            .CreateNoWindow = True
        End With
        p.Start()

        '書き出されたファイルで判断する
        Dim ReadCount As Integer = 0
        Dim TimeOutFlag As Boolean = False
        Do While Not System.IO.File.Exists(InputFileName)
            ReadCount = ReadCount + 1
            System.Threading.Thread.Sleep(100)
            If ReadCount >= 20 Then
                TimeOutFlag = True
                Exit Do
            End If
        Loop
        If TimeOutFlag Then
            WindowsVersionValue = "Acquisition failed."
            p.Dispose()
            ' On timeout, the read and the delete are both skipped.
            GoTo ErrorExit
        End If

        ' The file appears as soon as cmd opens it, so cmd's end is awaited before it is read.
        p.WaitForExit(2000)
        p.Dispose()

        'デスクトップにWindowsVer.txt を書き出したので再読み込みしてWindowsのバージョンを判定する。
        Dim ReadFileStream As New System.IO.StreamReader(InputFileName,
            System.Text.Encoding.GetEncoding("Shift_JIS"))
        Dim ReadRecord As String
        Dim ReadRecordCount As Integer = 0
        Do While (ReadFileStream.Peek() > -1)
            ReadRecordCount = ReadRecordCount + 1
            ReadRecord = ReadFileStream.ReadLine()
            ' The version is on the second line. Left drops the trailing "]". Right keeps the text
            ' from two characters before the first dot, so a two-digit major number survives.
            If ReadRecordCount = 2 Then
                ReadRecord = Left(ReadRecord, Len(ReadRecord) - 1)
                WindowsVersionValue = Right(ReadRecord, Len(ReadRecord) - InStr(ReadRecord, ".") + 3)
            End If
        Loop
        ReadFileStream.Close()

        'デスクトップに書き込んだファイルを削除する。
        System.IO.File.Delete(InputFileName)
ErrorExit:
    End Sub
End Module
