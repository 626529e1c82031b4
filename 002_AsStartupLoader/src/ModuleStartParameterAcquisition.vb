''' <summary>
''' Reads the command line in order. Element 0, the program's own path, fills the Execute* path
''' fields and the help and guide texts. Each later element is matched as a switch that changes
''' My.Settings, sets a module-level flag, or shows a message box during parsing. Every switch text
''' is collected for the start log.
''' </summary>
Module ModuleStartParameterAcquisition

    Public Sub StartParameterAcquisition(CallModule As String)

        '　起動パラメータを受け取る=StartParameterAcquisition
        '   起動パラメータが多数ある場合は注意。
        Dim Cnt As Integer = 0
        Dim Argument As String
        For Each Argument In System.Environment.GetCommandLineArgs()
            ' Element 0 is always handled first, so HelpMessage already exists when /H or an
            ' unknown switch shows it.
            If Cnt = 0 Then
                '★初期処理==================================================================================
                ExecutePathFileName = Argument
                ' A program started by its bare name, as "AsStartupLoader", is in the current folder.
                If InStr(ExecutePathFileName, "\") = 0 Then ExecutePathFileName = CurDir() & "\" & ExecutePathFileName
                ' For "C:\T\App.exe", the last \ is at position 5. The folder is "C:\T" with no
                ' trailing \, the file name is Right(s, 12 - 5) = "App.exe", and cutting at the
                ' last dot gives the base name "App".
                ExecutePathName = Left(ExecutePathFileName, InStrRev(ExecutePathFileName, "\") - 1)
                ExecuteFileName = Right(ExecutePathFileName, Len(ExecutePathFileName) - InStrRev(ExecutePathFileName, "\"))
                ExecuteBaseName = ExecuteFileName
                ' A file name with no dot is its own base name.
                If InStrRev(ExecuteFileName, ".") <> 0 Then ExecuteBaseName = Left(ExecuteFileName, InStrRev(ExecuteFileName, ".") - 1)

                HelpMessage = "パソコン起動時に登録した処理を実行します。" & vbCrLf &
                              "      一日一回の指定もできます。" & vbCrLf &
                              vbCrLf &
                              ExecuteFileName &
                              " [ /F ]" &
                              " [ /H ] " & vbCrLf &
                              vbCrLf &
                              "/F    または  /FormPositionReset" & vbCrLf &
                              "      フォームの表示位置をリセットします。" & vbCrLf &
                              vbCrLf &
                              "/H    または  /Help  /?" & vbCrLf &
                              "      簡易説明を表示します。（この画面）"

                FormGuideMessage = vbCrLf &
                                   " パソコン起動時に登録した処理を実行します。" & vbCrLf &
                                   vbCrLf &
                                   "     一日一回の指定もできます。" & vbCrLf &
                                   vbCrLf &
                                   vbCrLf &
                                   " プロセスチェックはしていませんので、多重起動の可能性があります。" & vbCrLf &
                                   vbCrLf &
                                   vbCrLf &
                                   vbCrLf &
                                   " 起動パラメータ" & vbCrLf &
                                   vbCrLf &
                                   "     " & ExecuteFileName &
                                   " [ /F ]" &
                                   " [ /H ] " & vbCrLf &
                                   vbCrLf &
                                   "     /F  または  /FormPositionReset" & vbCrLf &
                                   vbCrLf &
                                   "         すべてのフォーム表示位置をリセットします。" & vbCrLf &
                                   vbCrLf &
                                   "         フォーム左上が、画面の左から300、上から300の位置に表示されます。" & vbCrLf &
                                   vbCrLf &
                                   "     /H  または  /Help  /?" & vbCrLf &
                                   vbCrLf &
                                   "         簡易説明を表示します。"


            Else
                'プログラムの０番目の引数以外(プログラム実行パス以外なので以下を実行)
                'プログラム起動時、引数に実行オプションを設定可能
                'パラメータ処理
                Select Case UCase(Argument)
                    ' Switches are compared after UCase, so /f and /formpositionreset match as
                    ' well.
                    Case "/F",
                        UCase("/FormPositionReset")
                        'formの位置座標を戻す。
                        My.Settings("FormMain_Left") = 300
                        My.Settings("FormMain_Top") = 300

                        My.Settings("FormSetting_Left") = 300
                        My.Settings("FormSetting_Top") = 300

                        My.Settings("FormGuide_Left") = 300
                        My.Settings("FormGuide_Top") = 300

                        My.Settings("FormAdmin_Left") = 300
                        My.Settings("FormAdmin_Top") = 300
                    Case "/?",
                         "/H",
                         UCase("/Help")
                        ' The help box is shown at once, during parsing, and the loop then goes on
                        ' to the next argument.
                        MsgBox(HelpMessage, MsgBoxStyle.Information, DialogTitle)
                    Case UCase("/FormSettingShow")
                        FormSettingShowFlag = True

                    Case Else
                        ' /LogOut is compared exactly as typed, so unlike the other switches it is
                        ' case-sensitive: "/logout" falls through to the unknown-parameter box.
                        If "/LogOut" = Argument Then
                            LogOutFlag = True

                        ElseIf Left(UCase(Argument), Len("/Admin_CursorName=")) = UCase("/Admin_CursorName=") Then
                            'カーソル変更用パラメータ
                            My.Settings("CursorName") = Right(Argument, Len(Argument) - Len("/Admin_CursorName="))
                            ' The cursor name is written to the settings store at once, within
                            ' this loop.
                            My.Settings.Save()

                        Else
                            '判別できないパラメータ
                            MsgBox("起動パラメータ " & vbCrLf &
                                   vbCrLf &
                                   "    '" & Argument & "'" & vbCrLf &
                                   vbCrLf &
                                   "        が判別できません。" & vbCrLf &
                                   vbCrLf &
                                   "無視して続行します。" & vbCrLf & vbCrLf &
                                   HelpMessage, MsgBoxStyle.Information, DialogTitle)
                        End If
                End Select
                ' Every switch, known or not, is added with a trailing space. Element 0 is left
                ' out, so when no switches are given the start log shows an empty list.
                CommandLineArgumentAll = CommandLineArgumentAll & Argument & " "
           End If

            Cnt = Cnt + 1
        Next
    End Sub

End Module
