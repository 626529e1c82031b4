''' <summary>
''' Turns a path into a multi-line tree for labels and dialogs. The first line holds HeadTitle and
''' the drive or \\server part. Each later folder keeps its leading backslash and goes on its own
''' line, indented TabSpace spaces deeper than the line above, with HeadSpace added to every indent.
''' </summary>
Module FunctionFolderResolution

    Public Function FuncFolderResolution(CallModule As String, TargetPathName As String,
                                      HeadTitle As String, HeadSpace As Integer, TabSpace As Integer) As String
        'ラベル表示用 ターゲットパス路線図を作成する。改行も調整してくれる。

        If TargetPathName = "" Then
            DialogMessage = "FunctionFolderResolution が引数無しで呼び出されました。" & vbCrLf &
                            vbCrLf &
                            "呼び出し元モジュール名" & vbCrLf &
                            CallModule & vbCrLf &
                            vbCrLf &
                            "無視して継続します。"
            DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Critical Or MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, DialogTitle)
            If DialogAnswer = MsgBoxResult.Yes Then
                FuncFolderResolution = ""
                Exit Function
            Else
                End
            End If
        End If

        '入力文字に “¥”が含まれていない場合
        If InStr(TargetPathName, "\") = 0 Then
            FuncFolderResolution = HeadTitle & TargetPathName
            Exit Function
        End If

        '対象パス分割する。
        '1バイト目と2バイト目が'¥¥'だったら、ネットワークパス。
        '　3バイト目以降の'¥'を探す。
        Dim RoadName As String = TargetPathName

        ' For a UNC path the first line is "\\server", and the rest keeps its leading backslash.
        ' A bare "\\server" is all first line.
        If Left$(RoadName, 2) = "\\" Then
            '先頭がネットワークパスなら
            FuncFolderResolution = HeadTitle & Left$(RoadName, InStr(3, RoadName & "\", "\") - 1) & vbCrLf
            ' The remainder starts at the backslash after the server name. For "\\srv\share",
            ' InStr gives 6 and Right(s, 11 - 6 + 1) leaves "\share".
            RoadName = Right$(RoadName, Len(RoadName) - InStr(3, RoadName & "\", "\") + 1)
        ElseIf InStr(4, RoadName, "\") = 0 Then
            'ネットワークではないが、ドライブ名（先頭＝“￥”または”C:"の後の文字列とする）のみ
            FuncFolderResolution = HeadTitle & RoadName & vbCrLf
            ' A path such as "C:\Users", with no backslash from position 4 on, stays on one line.
            ' The final step then appends only indent spaces.
            RoadName = ""
        Else
            ' Searching from position 4 steps past a "C:\" prefix. For "C:\Users\me\file.txt", the
            ' first line is "C:\Users" and "\me\file.txt" is left.
            FuncFolderResolution = HeadTitle & Left$(RoadName, InStr(4, RoadName, "\") - 1) & vbCrLf 'DriveName
            RoadName = Right$(RoadName, Len(RoadName) - InStr(4, RoadName, "\") + 1)
        End If
        Dim For_Next_Cnt As Integer = 0
        ' Searching from position 2 skips the leading backslash that each part keeps. Any nonzero
        ' position counts as True.
        Do While InStr(2, RoadName, "\")
            For_Next_Cnt += 1
            ' With TabSpace 2 and HeadSpace 2, "\me" is indented 4 spaces here, and the last part
            ' "\file.txt" is indented 6 spaces below.
            FuncFolderResolution = FuncFolderResolution & Space(For_Next_Cnt * TabSpace + HeadSpace) & Left$(RoadName, InStr(2, RoadName, "\") - 1) & vbCrLf
            RoadName = Right$(RoadName, Len(RoadName) - InStr(2, RoadName, "\") + 1)
        Loop
        FuncFolderResolution = FuncFolderResolution & Space((For_Next_Cnt + 1) * TabSpace + HeadSpace) & RoadName

    End Function

End Module
