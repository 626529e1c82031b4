''' <summary>
''' Walks the command-line arguments once, treating the first as the program's own path and the rest
''' as switches. The first pass derives the executable's folder, file name and extension-less name,
''' and builds HelpMessage, which later arguments reuse, so the order matters. Later arguments can
''' reset the saved form position, show help and end the program, set LogOutFlag, or report an
''' unrecognized switch. Each one after the first is appended to CommandLineArgumentAll with a
''' trailing space.
''' </summary>
Module ModuleStartParameterAcquisition

    ''' <summary>
    ''' 起動パラメータを取得する
    ''' </summary>
    ''' <param name="CallModule">呼び出し元(複数の場合は判別に使う)</param>
    Public Sub StartParameterAcquisition(ByVal CallModule As String)
        Dim MethodName As String

        ' メソッド名の取得
        MethodName = System.Reflection.MethodInfo.GetCurrentMethod().Name

        ' Position 0 of GetCommandLineArgs is the program's own path, and every later position is
        ' treated as a switch.
        Dim ParameterLoopCount As Integer = 0

        ' 起動パラメーターを順に取得する
        For Each strParameter In Environment.GetCommandLineArgs

            Select Case ParameterLoopCount
                ' The own path is split only here, and HelpMessage is built in this branch because
                ' it needs ExecuteFileName. For "C:\Tools\AsBuildGet.exe" the folder is "C:\Tools"
                ' and the file name is "AsBuildGet.exe".
                Case 0
                    ' 自ファイル名( フルパス )
                    ExecutePathFileName = strParameter
                    ' A program started by its bare name, as "AsBuildGet", is in the current folder.
                    If InStr(ExecutePathFileName, "\") = 0 Then ExecutePathFileName = CurDir() & "\" & ExecutePathFileName
                    ' 自ファイルパス
                    ExecutePathName = Left(ExecutePathFileName, InStrRev(ExecutePathFileName, "\") - 1)
                    ' 自ファイル名( フルパス )から自ファイル名を取り出す
                    ExecuteFileName = Right(ExecutePathFileName, Len(ExecutePathFileName) - InStrRev(ExecutePathFileName, "\"))
                    ' 自ファイル名から拡張子を除く
                    ExecuteBaseName = ExecuteFileName
                    ' InStrRev finds the last dot, so "a.b.exe" gives "a.b", and a name with no
                    ' dot is kept whole.
                    If InStrRev(ExecuteFileName, ".") <> 0 Then ExecuteBaseName = Left(ExecuteFileName, InStrRev(ExecuteFileName, ".") - 1)

                    ' ヘルプメッセージ
                    HelpMessage = "ビルド情報を表示します。" + vbCrLf +
                                  vbCrLf +
                                  ExecuteFileName + " [ /F ] [ /H ] " + vbCrLf +
                                  vbCrLf +
                                  "        /F" + vbTab + "または  /FormPositionReset" + vbCrLf +
                                  vbCrLf +
                                  "          " + vbTab + "フォームの表示位置をリセットします。" + vbCrLf +
                                  vbCrLf +
                                  "        /H" + vbTab + "または  /Help  /?" + vbCrLf +
                                  vbCrLf +
                                  "          " + vbTab + "簡易説明を表示します。（この画面）" + vbCrLf +
                                  vbCrLf +
                                  "          " + vbTab + "詳細な説明は " + ManualFileName + " を見てください。"
                Case Else
                    ' Switches are matched after UCase, so "/f" and "/formpositionreset" also
                    ' reset the position, and a reset switch still reaches the concatenation
                    ' below.
                    Select Case UCase(strParameter)
                        Case "/F", UCase("/FormPositionReset")
                            ' フォームの表示位置をリセットする
                            My.Settings("FormMain_Left") = 300
                            My.Settings("FormMain_Top") = 300

                        ' End stops the application at once, so arguments after the help switch
                        ' are never read or concatenated.
                        Case "/?", "/H", UCase("/Help")
                            ' ヘルプメッセージを表示して終了する
                            MsgBox(HelpMessage, vbInformation Or vbOKOnly, DialogTitle)
                            End

                        Case Else
                            ' "/LogOut" is compared without UCase, so it matches only in that
                            ' exact case. Any other argument is reported only while IpAddress is
                            ' empty, and otherwise passes silently into CommandLineArgumentAll.
                            If "/LogOut" = strParameter Then
                                LogOutFlag = True
                            ElseIf IpAddress = "" Then
                                ' 上記以外のパラメータは、起動パラメーターを判別できないとして処理する
                                MsgBox("起動パラメータ " + vbCrLf + vbCrLf +
                                       "    '" + strParameter + "'" + vbCrLf + vbCrLf +
                                       "        が判別できません。" + vbCrLf + vbCrLf +
                                       "無視して続行します。" + vbCrLf + vbCrLf +
                                       HelpMessage, vbInformation Or vbOKOnly, DialogTitle)
                            End If
                    End Select

                    ' 起動パラメータをすべて連結する
                    CommandLineArgumentAll = CommandLineArgumentAll + strParameter + " "
            End Select

            ' カウンタ＋１
            ParameterLoopCount = ParameterLoopCount + 1
        Next

    End Sub

End Module
