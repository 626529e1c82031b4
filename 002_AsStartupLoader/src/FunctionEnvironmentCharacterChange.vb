''' <summary>
''' Expands %NAME% environment references in a path one at a time, left to right, until no percent
''' sign remains, and returns the result. A failure is an unpaired percent sign or a name that
''' ExpandEnvironmentVariables leaves unchanged. Each failure is logged through LogErrorOut, with
''' the path laid out as a tree by FuncFolderResolution, and then shown in a Yes/No/Cancel box
''' unless an earlier No has silenced the boxes. CallCount, ErrorCount and ErrorsContinueFlag are
''' module-level, so they carry across all calls within one run.
''' </summary>
Module FunctionEnvironmentCharacterChange

    ''' <summary>
    ''' Counts every call, including the early returns for empty or percent-free input, and appears
    ''' in each error report.
    ''' </summary>
    Dim CallCount As Integer = 0                '呼出しカウント
    Dim ErrorCount As Integer = 0               'エラーカウント
    Dim ExitDoFlag As Boolean = False           '処理を抜けるフラグ
    ''' <summary>
    ''' Set when the user answers No. After that, every later failure in this call or any later call
    ''' is still logged but shows no box.
    ''' </summary>
    Dim ErrorsContinueFlag As Boolean = False   'エラーでも無視して継続するフラグ

    Public Function FuncEnvironmentCharacterChange(CallModule As String, OriginalPathName As String, ItemName As String) As String
        'OriginalPathName　に環境変数が含まれている場合、解決して返す。
        Dim CallerName As String = System.Reflection.MethodBase.GetCurrentMethod().Name '自モジュール名
        ' Working copy that is rewritten after each resolved reference. On a failure it is
        ' returned as it stands, with the unresolved part still in it.
        Dim WorkingPathName As String = OriginalPathName
        Dim CutStartPoint As Integer = 0
        Dim CutEndPoint As Integer = 0
        Dim TargetCharacterString As String = ""    'ターゲットになる文字列。　例 "%UserName%"
        Dim AfterCharacterString As String = ""     '環境変数を変換した結果の文字列。
        Dim RightCharacterString As String = ""

        CallCount = CallCount + 1    '呼出しカウント
        ' LogOutFlag is forced to True while a failure is reported and set back from this copy at
        ' the end. The two early exits below never change it.
        Dim LogOutFlagSave As Boolean = LogOutFlag

        ' Empty input gives an empty result, and a path with no % at all is returned unchanged,
        ' without entering the loop.
        If OriginalPathName = "" Then
            FuncEnvironmentCharacterChange = ""
            Exit Function
        End If

        If OriginalPathName.IndexOf("%") < 0 Then
            FuncEnvironmentCharacterChange = OriginalPathName   '環境変数がない。
            Exit Function
        End If

        Do    '処理を抜けるとき Exit Do を使うループ
            ' Both positions are 0-based. For "C:\%A%\x", CutStartPoint = 3 and CutEndPoint = 5.
            ' When only one % is left, CutEndPoint is -1.
            CutStartPoint = WorkingPathName.IndexOf("%")    '最初の "%" の位置を求める。
            CutEndPoint = WorkingPathName.IndexOf("%", CutStartPoint + 1)   '次の "%" の位置を求める。
            ' True only when the whole string is a single reference with no other % between its
            ' ends. For example, "%TEMP%" gives 0 and Len - 1 = 5, and the string is expanded in
            ' one step.
            If CutStartPoint = 0 And CutEndPoint = Len(WorkingPathName) - 1 Then
                'WorkingPathName は 先頭にも終端にも　"%"がある かつ パスは１件のみ。%%で挟まれた部分をターゲットに。
                TargetCharacterString = WorkingPathName
                AfterCharacterString = System.Environment.ExpandEnvironmentVariables(TargetCharacterString)
                ' The working string takes the expansion result even when the lookup failed, so a
                ' failed name stays in the returned text.
                WorkingPathName = AfterCharacterString
                ' ExpandEnvironmentVariables returns an unknown reference unchanged, so equality
                ' means the name is not set.
                If TargetCharacterString = AfterCharacterString Or AfterCharacterString = "" Then
                    'ターゲット文字列が変換できなかった。
                    LogOutFlag = True
                    ErrorCount = ErrorCount + 1
                    DialogMessage = "        Function = " & CallerName & vbCrLf &
                        "Source code line = 85" & vbCrLf &
                        "      CallModule = " & CallModule & vbCrLf &
                        "OriginalPathName = " & OriginalPathName & vbCrLf &
                        "        ItemName = " & ItemName & vbCrLf &
                        "       CallCount = " & CallCount.ToString & vbCrLf &
                        "      ErrorCount = " & ErrorCount.ToString & vbCrLf &
                        vbCrLf &
                        "環境変数の展開に失敗しました。" & vbCrLf &
                        vbCrLf &
                        "項目名  " & ItemName & vbCrLf &
                        "設定値  " & FuncFolderResolution(CallerName, WorkingPathName, "", 2, 2) & vbCrLf

                    LogErrorOut(CallerName, vbCrLf &
                        "==========================================" & vbCrLf &
                        DialogMessage &
                        "==========================================" & vbCrLf)

                    DialogMessage = DialogMessage &
                        vbCrLf &
                        "継続しますか？" & vbCrLf &
                        vbCrLf &
                        "    はい : 表示して継続    いいえ : 非表示で継続    キャンセル : 終了"
                    ' Checked only after the log write, so a silenced failure is still recorded in
                    ' the error file.
                    If ErrorsContinueFlag Then Exit Do
                    ' Yes keeps showing boxes for later failures, No sets ErrorsContinueFlag, and
                    ' Cancel ends the whole process through End. Both Yes and No return the partly
                    ' resolved path.
                    DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Critical Or MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel, DialogTitle)
                    Select Case DialogAnswer
                        Case MsgBoxResult.Cancel
                            End
                        Case MsgBoxResult.No
                            ErrorsContinueFlag = True
                    End Select
                    Exit Do
                End If
                ' In a Do ... Loop While, Continue Do jumps to the While test, so an expanded
                ' value that itself contains % is scanned again.
                Continue Do
            End If

            ' Only one % is left, so no name can be cut out. The loop stops and the string is
            ' returned with that % in it.
            If CutEndPoint = -1 Then
                'WorkingPathName に　"%"が複数ない。
                LogOutFlag = True
                ErrorCount = ErrorCount + 1
                DialogMessage = "        Function = " & CallerName & vbCrLf &
                    "Source code line = 137" & vbCrLf &
                    "      CallModule = " & CallModule & vbCrLf &
                    "OriginalPathName = " & OriginalPathName & vbCrLf &
                    "        ItemName = " & ItemName & vbCrLf &
                    "       CallCount = " & CallCount.ToString & vbCrLf &
                    "      ErrorCount = " & ErrorCount.ToString & vbCrLf &
                    vbCrLf &
                    "環境変数の展開に失敗しました。" & vbCrLf &
                    vbCrLf &
                    "項目名  " & ItemName & vbCrLf &
                    vbCrLf &
                    FuncFolderResolution(CallerName, WorkingPathName, "", 2, 2) & vbCrLf &
                    vbCrLf &
                    "対になる % が見つかりません。" & vbCrLf

                LogErrorOut(CallerName, vbCrLf &
                    "==========================================" & vbCrLf &
                    DialogMessage &
                    "==========================================" & vbCrLf)

                DialogMessage = DialogMessage &
                    vbCrLf &
                    "継続しますか？" & vbCrLf &
                    vbCrLf &
                    "    はい : 表示して継続    いいえ : 非表示で継続    キャンセル : 終了"
                If ErrorsContinueFlag Then Exit Do
                DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Critical Or MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel, DialogTitle)

                Select Case DialogAnswer
                    Case MsgBoxResult.Cancel
                        End
                    Case MsgBoxResult.No
                        ErrorsContinueFlag = True
                End Select
                Exit Do
            End If

            ' Mid is 1-based, so a start of CutStartPoint + 1 and a length of CutEndPoint -
            ' CutStartPoint + 1 take both percent signs. For example, "C:\%A%\x" gives Mid(s, 4,
            ' 3) = "%A%".
            TargetCharacterString = Mid(WorkingPathName, CutStartPoint + 1, CutEndPoint - CutStartPoint + 1)    'ターゲットになる文字列。　例 "%UserName%"
            AfterCharacterString = System.Environment.ExpandEnvironmentVariables(TargetCharacterString) '環境変数を変換する。
            '合計３種類の異常。
            '1 環境変数の変換が失敗。ExpandEnvironmentVariables()とGetEnvironmentVariable()の結果が同じ。
            '2 "%"以降にまだ環境変数の記述が残っている。コロンの省き忘れ。環境変数名の＿を入れ忘れ。
            '3　""が一つある。
            If TargetCharacterString = AfterCharacterString Or AfterCharacterString = "" Then
                '１。環境変数の変換が失敗。ExpandEnvironmentVariables()とGetEnvironmentVariable()の結果が同じ。
                LogOutFlag = True
                ' Unlike the single-reference case, the working string has not been changed yet,
                ' so the returned path still contains this %NAME% and everything after it
                ' unexpanded.
                ErrorCount = ErrorCount + 1
                DialogMessage = "        Function = " & CallerName & vbCrLf &
                    "Source code line = 185" & vbCrLf &
                    "      CallModule = " & CallModule & vbCrLf &
                    "OriginalPathName = " & OriginalPathName & vbCrLf &
                    "        ItemName = " & ItemName & vbCrLf &
                    "       CallCount = " & CallCount.ToString & vbCrLf &
                    "      ErrorCount = " & ErrorCount.ToString & vbCrLf &
                    vbCrLf &
                    "環境変数の展開に失敗しました。" & vbCrLf &
                    vbCrLf &
                    "項目名  " & ItemName & vbCrLf &
                    FuncFolderResolution(CallerName, WorkingPathName, "", 2, 2) & vbCrLf &
                    vbCrLf &
                    TargetCharacterString & " が未設定です。" & vbCrLf

                LogErrorOut(CallerName, vbCrLf &
                    "==========================================" & vbCrLf &
                    DialogMessage &
                    "==========================================" & vbCrLf)

                DialogMessage = DialogMessage &
                vbCrLf &
                "継続しますか？" & vbCrLf &
                vbCrLf &
                "    はい : 表示して継続    いいえ : 非表示で継続    キャンセル : 終了"
                If ErrorsContinueFlag Then Exit Do
                DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Critical Or MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel, DialogTitle)

                Select Case DialogAnswer
                    Case MsgBoxResult.Cancel
                        End
                    Case MsgBoxResult.No
                        ErrorsContinueFlag = True
                End Select
                Exit Do
            End If

            ' Reference at the start: the expanded value is joined to the text after the closing
            ' %. For "%TEMP%\log", Right(s, 10 - 5 - 1) gives "\log".
            If CutStartPoint = 0 Then
                '環境変数が集計の先頭にある。
                If CutEndPoint = Len(WorkingPathName) Then
                    '後方にない。
                    WorkingPathName = AfterCharacterString
                Else
                    '後方にある。
                    RightCharacterString = Right(WorkingPathName, Len(WorkingPathName) - CutEndPoint - 1)
                    WorkingPathName = AfterCharacterString & RightCharacterString
                End If

            Else
                '環境変数が集計の中間にある。
                If CutEndPoint = Len(WorkingPathName) Then
                    '後方にない
                    WorkingPathName = Left(WorkingPathName, CutStartPoint) & AfterCharacterString & RightCharacterString
                Else
                    '後方にある。
                    Dim LeftCharacterString As String = Left(WorkingPathName, CutStartPoint)
                    ' For "C:\%A%\x" (length 8), the left part is Left(s, 3) = "C:\" and the right
                    ' part is Right(s, 8 - 5 - 1) = "\x", so the result is "C:\" followed by the
                    ' value and then "\x".
                    RightCharacterString = Right(WorkingPathName, Len(WorkingPathName) - CutEndPoint - 1)
                    WorkingPathName = LeftCharacterString & AfterCharacterString & RightCharacterString
                End If
            End If
        Loop While WorkingPathName.IndexOf("%") >= 0

        ' Every exit from the loop, including after a reported failure, reaches this line and
        ' restores the caller's LogOutFlag.
        LogOutFlag = LogOutFlagSave
        FuncEnvironmentCharacterChange = WorkingPathName
    End Function
End Module
