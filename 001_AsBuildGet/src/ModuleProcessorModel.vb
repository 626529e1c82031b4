''' <summary>
''' Reads the first processor's name and MHz value from the registry, cleans the name and splits it
''' into maker, model and clock, then stores a formatted block in CpuText. Cleaning runs in a set
''' order: trademark marks, the word CPU and the @ sign are blanked or cut, repeated spaces collapse
''' and the ends are trimmed, so that the first word can pick the branch. With CpuCheckMode set, an
''' unknown or unsupported model shows a message and ends the program.
''' </summary>
Module ModuleProcessorModel

    ''' <summary>
    ''' プロセッサ情報の取得処理
    ''' </summary>
    ''' <param name="CallModule">呼び出し元(複数の場合は判別に使う)</param>
    ''' <param name="CpuCheckMode">CPU機種チェックを行うか否か</param>
    Public Sub ProcessorModel(ByVal CallModule As String, ByVal CpuCheckMode As Boolean)

        Dim CpuMaker As String
        Dim CpuModel As String
        Dim CpuClock As String

        Dim ProcessorName As Object
        Dim ProcessorMHz As Object

        ' プロセッサ名
        ProcessorName = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\HARDWARE\DESCRIPTION\System\CentralProcessor\0", "ProcessorNameString", Nothing) & " "

        ' クロック情報
        ProcessorMHz = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\HARDWARE\DESCRIPTION\System\CentralProcessor\0", "~MHz", Nothing) & " "

        ' 初期化
        CpuMaker = ""
        CpuModel = ""
        CpuClock = ""

        ' 商標、登録商標表記を半角スペースでつぶす
        If InStr(ProcessorName, "(R)") <> 0 Then
            ' The Mid statement overwrites in place and keeps the length, and each of these steps
            ' handles only the first occurrence of its marker.
            Mid(ProcessorName, InStr(ProcessorName, "(R)"), 3) = "   "
        End If
        If InStr(ProcessorName, "(TM)") <> 0 Then
            ' Joins the text before and after the four-character marker, so "Core(TM)2 Duo"
            ' becomes "Core2 Duo", which is the form the support check later compares against.
            ProcessorName = Left(ProcessorName, InStr(ProcessorName, "(TM)") - 1) + Right(ProcessorName, Len(ProcessorName) - InStr(ProcessorName, "(TM)") - 3)
        End If
        If InStr(ProcessorName, "(tm)") <> 0 Then
            ProcessorName = Left(ProcessorName, InStr(ProcessorName, "(tm)") - 1) + Right(ProcessorName, Len(ProcessorName) - InStr(ProcessorName, "(tm)") - 3)
        End If
        If InStr(ProcessorName, "CPU") <> 0 Then
            Mid(ProcessorName, InStr(ProcessorName, "CPU"), 3) = "   "
        End If

        ' クロック情報を半角スペースでつぶす
        If InStr(ProcessorName, "@") <> 0 Then
            Mid(ProcessorName, InStr(ProcessorName, "@"), 1) = " "
        End If

        ' 連続する半角スペースを、半角スペース1つに置換する
        Do While InStr(ProcessorName, "  ") <> 0
            ' Left keeps the first space of the pair and Right drops the second, so each pass
            ' shortens the name by one character until no double space is left.
            ProcessorName = Left(ProcessorName, InStr(ProcessorName, "  ")) + Right(ProcessorName, Len(ProcessorName) - InStr(ProcessorName, "  ") - 1)
        Loop
        ProcessorName = Trim(ProcessorName)

        ' 先頭の単語を取得する
        ' A name of one word is all maker, and a missing name gives "".
        CpuMaker = Left(ProcessorName, InStr(ProcessorName & " ", " ") - 1)

        ' 先頭の単語から処理を分ける
        Select Case CpuMaker
            ' For "Intel(R) Core(TM)2 Duo CPU E8400 @ 3.00GHz" the cleaned name is "Intel Core2
            ' Duo E8400 3.00GHz" (29 characters). The clock is "3.00GHz", and the model starts at
            ' position 7 with length 29 - 5 - 7 - 2 = 15, giving "Core2 Duo E8400".
            Case "Intel"
                ' クロック情報
                CpuClock = Right(ProcessorName, Len(ProcessorName) - InStrRev(ProcessorName, " "))

                ' 機種名
                CpuModel = Mid(ProcessorName, Len(CpuMaker) + 2, Len(ProcessorName) - Len(CpuMaker) - Len(CpuClock) - 2)

            Case "AMD"
                ' 機種名
                If ProcessorName = "AMD Athlon 64 X2 Dual-Core Processor TK-57" Then
                    CpuModel = "Athlon 64 TK-57"
                Else
                    CpuModel = "(Unknown)"
                End If

                ' クロック情報
                If Trim(ProcessorMHz) <> "" Then
                    ' Both registry reads had a space appended, so a missing MHz value trims to
                    ' empty, and a value of 2000 gives "2000 MHz".
                    CpuClock = ProcessorMHz & "MHz"
                Else
                    CpuClock = "(Unknown)"
                End If

            Case Else
                ' 製造業者
                CpuMaker = "(Unknown)"

                ' 機種名
                CpuModel = "(Unknown)"

                ' クロック情報
                CpuClock = "(Unknown)"

        End Select

        ' 情報を表示するテキスト
        CpuText = "--------------------------" + vbCrLf +
                  "  CPU" + vbCrLf +
                  "--------------------------" + vbCrLf +
                  "  Maker  " + CpuMaker + vbCrLf +
                  "  Model  " + CpuModel + vbCrLf +
                  "  Clock  " + CpuClock + vbCrLf +
                  "--------------------------" + vbCrLf +
                  vbCrLf +
                  vbCrLf +
                  vbCrLf

        ' CPU 動作保証機種チェックを行う必要があるなら
        If CpuCheckMode = True Then

            ' CPU 機種名の詳細が判別できない場合
            If Left(CpuModel, 9) = "(Unknown)" Then
                DialogMessage = "CPU の詳細情報が識別できません。"
                DialogAnswer = MsgBox(DialogMessage, vbExclamation, DialogTitle)
                ' 終了
                End
                ' CPU 動作保証機種でないなら
            ElseIf (Left(CpuModel, 9) <> "Core2 Duo" AndAlso
                    Left(CpuModel, 6) <> "Core i" AndAlso
                    CpuModel <> "Athlon 64 TK-57") Then
                DialogMessage = "CPU がシステム要件を満たしていません。"
                DialogAnswer = MsgBox(DialogMessage, vbExclamation, DialogTitle)
                ' 終了
                End
            End If
        End If

    End Sub

End Module
