''' <summary>
''' Appends timestamped error text to a Shift_JIS file on the desktop, opening and closing the file
''' on each call. The file name and the header are fixed on the first call and kept in module
''' fields. As a result, every report of one run goes to the same file under one header.
''' </summary>
Module ModuleLogErrorOut

    Dim LogErrorOutPathName As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)    'パス
    Dim LogErrorOutFileName As String = ""     'エラーを書き出しの為のファイル名
    Dim HeaderOutFlag As Boolean = False    'ヘッダーを出力してない。
    Public DayOfWeek As String = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")) 'System.DateTime の曜日
    Public Sub LogErrorOut(CallModule As String, LogErrorOutData As String)

        'デスクトップのエラーファイルにエラーの記録をおこなう
        Dim CallerName As String = System.Reflection.MethodBase.GetCurrentMethod().Name   '自モジュール名

        '最初に呼ばれた時、ファイル名を確定しヘッダーを出力する
        If LogErrorOutFileName = "" Then

            ' Built from the program, computer and user names and the date and time of the first
            ' call. Every later call in the run reuses this name.
            LogErrorOutFileName = DialogTitlePrefix & ProgramTitle & " " & CallerName & " " & ComputerName & " " &
                                              UserName & " " &
                                                Format(Now, "yyyy_MM_dd") & " " & DayOfWeek & " " & Format(Now, "HH_mm_ss") & ".txt"
        End If

        Try
            Dim ErrorOutStream As New System.IO.StreamWriter(
                    LogErrorOutPathName & "\" & LogErrorOutFileName,
                    True,
                    System.Text.Encoding.GetEncoding("Shift_JIS"))

            'ヘッダーの出力　プロセスごとにヘッダーをつけるため、最初のコールでヘッダーを書き込む。
            If HeaderOutFlag = False Then
                ' Set before the header is written, so the header is attempted only once per run.
                HeaderOutFlag = True
                ErrorOutStream.Write(DialogTitle & vbCrLf)
                ErrorOutStream.Write(vbCrLf)
            End If

            ' Text that starts with six dashes is written as is, without the date and millisecond
            ' time.
            If Left(LogErrorOutData, 6) = "------" Then
                'ログアウトデータが"----"から始まる文字の場合、日付を表示しない。
                ErrorOutStream.Write(LogErrorOutData & vbCrLf)
            Else
                ErrorOutStream.Write(Format(Now, "yyyy/MM/dd") & "  " & DateTime.Now.ToString("HH:mm:ss.fff") & "  " & LogErrorOutData & vbCrLf)
            End If
            ErrorOutStream.Close()

        Catch ex As Exception
            ' Any failure to open or write the file becomes this message, which is logged once
            ' before the process ends through End.
            DialogMessage = " ■ ModuleNmae = " & CallerName & " LineNoumber = 59" & vbCrLf & ex.Message

            'テキストファイルに書き込む
            ' Only once: when that call fails as well, it goes straight on to End.
            If CallModule <> CallerName Then LogErrorOut(CallerName, DialogMessage)

            End
        End Try
    End Sub

End Module
