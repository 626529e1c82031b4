' Prepares the main start-up window and fills it from saved settings. FormMain_Load runs
' ModuleInitialize.Initialize, restores the saved window bounds and offers to move a window whose
' left or top edge is at or past the screen limits, then hands over to FormMainLoad. FormMainLoad
' fills the nine program rows from My.Settings, fixes the window height to the number of rows in
' use, and starts the two start-up timers only on its first run and only when the settings form is
' not being shown. Both methods check the Excel.Application registry key and may show FormSetting
' while hiding this window, sharing FormSettingShowFlag, ExcelInstallFlag and the start-delay
' fields. PathFileCheck validates one row's folder and file, opens the settings form through
' ButtonSetting, and uses the FormSetting_EndFlag setting so that a report is raised only while
' that flag is False.
Imports System.Reflection

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the form's Load event; ThisFormName is stored first because the other methods in
    ''' this class build their ThisMethodName label from it.
    ''' </summary>
    Private Sub FormMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '-------------------------------------------------------------------------------
        ' フォーム名をメンバー変数に退避
        '-------------------------------------------------------------------------------
        ThisFormName = Me.Name

        '-------------------------------------------------------------------------------
        ' このモジュール＋メソッド名をスタートメッセージ出力用に変数へ格納する
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String
        ' Builds a caller label from the runtime method name, e.g. a form named "FormMain" gives
        ' "FormMain.FormMain_Load"; it is passed to Initialize and later to FormMainLoad.
        ThisMethodName = ThisFormName + "." + System.Reflection.MethodBase.GetCurrentMethod().Name

        '-------------------------------------------------------------------------------
        ' 初期処理①
        '-------------------------------------------------------------------------------
        ModuleInitialize.Initialize(ThisMethodName)

        ' The title comes from ModuleInitialize.DialogTitle, so Initialize must already have run;
        ' the same title is reused on every message box in this class.
        Me.Text = ModuleInitialize.DialogTitle

        '-------------------------------------------------------------------------------
        ' フォームの表示位置
        '-------------------------------------------------------------------------------
        Me.Left = My.Settings.Item(Me.Name & "_Left")
        ' Together with Left on the line above, these read per-form keys built from the form name,
        ' e.g. "FormMain_Top"; My.Settings.Item fails for a name that is not a defined setting, so
        ' each of the four keys must exist.
        Me.Top = My.Settings.Item(Me.Name & "_Top")
        Me.Width = My.Settings.Item(Me.Name & "_Width")
        ' This height holds only while all nine rows are in use; FormMainLoad overrides it when
        ' row 9 has no file name.
        Me.Height = My.Settings.Item(Me.Name & "_Height")

        '-------------------------------------------------------------------------------
        '   追加　ユーザーへメッセージボックスでお知らせ
        '-------------------------------------------------------------------------------
        ModuleInitialize.DialogMessage = ""

        ' Walks every attached monitor, adding its device name and bounds to the message text; a
        ' monitor placed left of the primary one has a negative Bounds.X.
        For Each Monitor As Screen In Screen.AllScreens
            With Monitor
                ModuleInitialize.DialogMessage = ModuleInitialize.DialogMessage &
                                                    "デバイス名  :  " & .DeviceName & vbCrLf &
                                                    "        X , Y  :  " & .Bounds.X & " , " & .Bounds.Y & vbCrLf _
                                                & " 高さ x 幅  :  " & .Bounds.Height & " x " & .Bounds.Width & vbCrLf & vbCrLf
                ' The limit is only ever lowered, so it ends as the smaller of its starting value
                ' and every monitor's left edge; e.g. monitors at X 0 and -1920 with a starting
                ' value of 0 give -1920.
                If .Bounds.X < ModuleInitialize.WindowLimitX Then
                    ModuleInitialize.WindowLimitX = .Bounds.X
                End If
            End With
        Next
        ModuleInitialize.DialogMessage = ModuleInitialize.DialogMessage & "    x Limit  :  " & WindowLimitX

        ' Because <= is used, a window exactly on the limit also triggers the prompt; e.g. with
        ' WindowLimitX -1920, either Left = -1920 or Top = 0 asks the user.
        If Me.Left <= WindowLimitX Or Me.Top <= 0 Then
            ModuleInitialize.DialogMessage = "フォームの表示位置は次のとおりです。" & vbCrLf & vbCrLf & "    FoemMain.Left,Top = " & Me.Left & "," & Me.Top & vbCrLf & vbCrLf &
                                             "     はい(Y)" & vbTab & " 300,300 にします。" & vbCrLf &
                                             "  いいえ(N)" & vbTab & " このまま続行します。"
            ' vbDefaultButton2 makes No the default, so pressing Enter leaves the window where it
            ' is; the answer is kept in ModuleInitialize.DialogAnswer.
            ModuleInitialize.DialogAnswer = MsgBox(ModuleInitialize.DialogMessage, vbYesNo Or vbDefaultButton2 Or vbInformation, ModuleInitialize.DialogTitle)
            If ModuleInitialize.DialogAnswer = vbYes Then
                ' Only the position is reset; the width and height restored from settings are
                ' kept.
                Me.Left = 300
                Me.Top = 300
            End If
        End If

        '-------------------------------------------------------------------------------
        ' スタート遅延処理
        '-------------------------------------------------------------------------------
        StartDelayFlag = CType(My.Settings.Item("StartDelay"), Boolean)
        ' When the delay setting is off, neither the checkbox nor StartDelayTime is changed here,
        ' so both keep whatever values they already had.
        If StartDelayFlag Then
            CheckBoxStartDelay.Checked = StartDelayFlag
            StartDelayTime = CType(My.Settings.Item("StartDelayTime"), Integer)
            ' The Integer is assigned to Text through implicit conversion to its decimal string,
            ' e.g. 15 becomes "15".
            TextBoxStartDelay.Text = StartDelayTime
        End If
        ' The delay text box and its seconds label are usable only while the delay setting is on;
        ' FormMainLoad reads the same settings again but does not touch these Enabled states.
        TextBoxStartDelay.Enabled = StartDelayFlag
        LabelSec.Enabled = StartDelayFlag

        '-------------------------------------------------------------------------------
        ' Excelインストールチェック
        '-------------------------------------------------------------------------------
        ' 処理要求  ： Excelインストール有無をチェック、＝フラグセット
        ' 戻り、ユーザー向け表示  ：  なし
        ' 戻り、システム向け  ：  ExcelInstallFlag ＝ False  ≒ Excel 未インストール時
        '                         〇  ＝ True     ≒ OK、Excel 正しくインストールされている
        ' 
        If My.Computer.Registry.ClassesRoot.OpenSubKey("Excel.Application") Is Nothing Then
            ' 取得できないとき (Excel をインストールしていないとき) の処理
        Else
            ' 取得できたとき (Excel をインストールしているとき) の処理
            ModuleInitialize.ExcelInstallFlag = True
        End If

        '-------------------------------------------------------------------------------
        '　ファイル名設定Formを表示
        '-------------------------------------------------------------------------------
        If FormSettingShowFlag Then
            ' The Excel.Application key check just above can only set ExcelInstallFlag to True and
            ' never clears it. When the settings form is requested at start, its Return button is
            ' greyed and disabled and ReStart is painted red on white.
            FormSetting.ButtonReturn.BackColor = Color.FromKnownColor(KnownColor.Control)
            FormSetting.ButtonReturn.Enabled = False
            FormSetting.ButtonReStart.ForeColor = Color.White
            FormSetting.ButtonReStart.BackColor = Color.Red

            ' FormSetting is reached through its VB default instance, so every reference here and
            ' in FormMainLoad works on the same form object.
            FormSetting.Show()

            ' Minimizing and then hiding leaves only the settings form on screen; FormMainLoad
            ' still runs afterwards, so the controls are filled even while this window is hidden.
            Me.WindowState = FormWindowState.Minimized
            Me.Hide()
        End If

        '----------------------------------------------------------------------
        ' レジストリとフォームコントロールへ設定値を格納
        '----------------------------------------------------------------------
        ' FormMainLoad()を実行
        FormMainLoad(ThisMethodName)

    End Sub

    ''' <summary>
    ''' Fills every control from My.Settings and sizes the window. It is Public and repeats the
    ''' Excel check and the settings-form step of the Load handler itself, so a call from elsewhere
    ''' gets the same result without going through Load.
    ''' </summary>
    Public Sub FormMainLoad(CallModule As String)

        '-------------------------------------------------------------------------------
        ' フォームの初期設定
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String
        ' This label is what each path conversion below receives as its caller name.
        ThisMethodName = ThisFormName + "." + System.Reflection.MethodBase.GetCurrentMethod().Name

        '-------------------------------------------------------------------------------
        ' Excelインストールチェック
        '-------------------------------------------------------------------------------
        ' 処理要求  ： Excelインストール有無をチェック、＝フラグセット
        ' 戻り、ユーザー向け表示  ：  なし
        ' 戻り、システム向け  ：  ExcelInstallFlag ＝ False  ≒ Excel 未インストール時
        '                         〇  ＝ True     ≒ OK、Excel 正しくインストールされている
        ' 
        If My.Computer.Registry.ClassesRoot.OpenSubKey("Excel.Application") Is Nothing Then
            ' 取得できないとき (Excel をインストールしていないとき) の処理
        Else
            ' 取得できたとき (Excel をインストールしているとき) の処理
            ModuleInitialize.ExcelInstallFlag = True
        End If

        '-------------------------------------------------------------------------------
        '　ファイル名設定Formを表示
        '-------------------------------------------------------------------------------
        If FormSettingShowFlag Then
            ' Same step as in the Load handler: when the flag is set, the settings form is shown
            ' and this window minimized and hidden, while the rest of this method still fills the
            ' controls.
            FormSetting.ButtonReturn.BackColor = Color.FromKnownColor(KnownColor.Control)
            FormSetting.ButtonReturn.Enabled = False
            FormSetting.ButtonReStart.ForeColor = Color.White
            FormSetting.ButtonReStart.BackColor = Color.Red

            FormSetting.Show()

            Me.WindowState = FormWindowState.Minimized
            Me.Hide()
        End If

        '-------------------------------------------------------------------------------
        ' カーソル(マウスポインタ)形状設定
        '-------------------------------------------------------------------------------
        Select Case My.Settings.Item("CursorName")
            Case "Aya"
                ' Each named cursor is built from the handle of a resource; any other CursorName
                ' value, an empty one included, leaves the current cursor unchanged.
                Me.Cursor = New Cursor(My.Resources.As_Aya_60.Handle)
            Case "Mika"
                Me.Cursor = New Cursor(My.Resources.As_Mika_60.Handle)
            Case "Riku"
                Me.Cursor = New Cursor(My.Resources.As_Riku_60.Handle)
            Case Else

        End Select

        '-------------------------------------------------------------------------------
        ' スタート遅延処理
        '-------------------------------------------------------------------------------
        StartDelayFlag = CType(My.Settings.Item("StartDelay"), Boolean)
        ' The start-delay read is repeated here so that a call made after the settings changed
        ' picks up the new values.
        If StartDelayFlag Then
            CheckBoxStartDelay.Checked = StartDelayFlag
            StartDelayTime = CType(My.Settings.Item("StartDelayTime"), Integer)
            TextBoxStartDelay.Text = StartDelayTime
        End If

        ' One key drives both the checkbox and the live window property, and likewise AutoClose
        ' drives both its checkbox and AutoCloseFlag, so each pair starts in step.
        CheckBoxTopMost.Checked = CType(My.Settings.Item("TopMost"), Boolean)
        Me.TopMost = CType(My.Settings.Item("TopMost"), Boolean)
        CheckBoxAutoClose.Checked = CType(My.Settings.Item("AutoClose"), Boolean)
        AutoCloseFlag = CType(My.Settings.Item("AutoClose"), Boolean)

        CheckBoxBuildCheck.Checked = CType(My.Settings.Item("BuildCheck"), Boolean)
        BuildCheckFlag = CType(My.Settings.Item("BuildCheck"), Boolean)

        ' Build checking needs SysInfoFileName in the executable's folder; e.g. with
        ' ExecutePathName "C:\Apps" it looks for "C:\Apps\" followed by that file name.
        SysInfoPathName = ExecutePathName
        If System.IO.File.Exists(SysInfoPathName & "\" & SysInfoFileName) Then
            CheckBoxBuildCheck.Enabled = True
        Else
            ' Without that file the checkbox is disabled and BuildCheckFlag is forced to False,
            ' while the checkbox keeps the Checked state read above.
            CheckBoxBuildCheck.Enabled = False
            BuildCheckFlag = False
        End If

        ' The window has nine fixed rows, and each row's settings keys end in its row number 1 to
        ' 9; the saved program name becomes the caption of that row's start checkbox.
        CheckBoxStartup1.Text = CType(My.Settings.Item("ProgramName1"), String)
        CheckBoxStartup2.Text = CType(My.Settings.Item("ProgramName2"), String)
        CheckBoxStartup3.Text = CType(My.Settings.Item("ProgramName3"), String)
        CheckBoxStartup4.Text = CType(My.Settings.Item("ProgramName4"), String)
        CheckBoxStartup5.Text = CType(My.Settings.Item("ProgramName5"), String)
        CheckBoxStartup6.Text = CType(My.Settings.Item("ProgramName6"), String)
        CheckBoxStartup7.Text = CType(My.Settings.Item("ProgramName7"), String)
        CheckBoxStartup8.Text = CType(My.Settings.Item("ProgramName8"), String)
        CheckBoxStartup9.Text = CType(My.Settings.Item("ProgramName9"), String)

        ' A row's start, once-only and minimized options are each a separate Boolean key per row,
        ' read with CType so any stored value must convert to Boolean.
        CheckBoxStartup1.Checked = CType(My.Settings.Item("StartupFlag1"), Boolean)
        CheckBoxStartup2.Checked = CType(My.Settings.Item("StartupFlag2"), Boolean)
        CheckBoxStartup3.Checked = CType(My.Settings.Item("StartupFlag3"), Boolean)
        CheckBoxStartup4.Checked = CType(My.Settings.Item("StartupFlag4"), Boolean)
        CheckBoxStartup5.Checked = CType(My.Settings.Item("StartupFlag5"), Boolean)
        CheckBoxStartup6.Checked = CType(My.Settings.Item("StartupFlag6"), Boolean)
        CheckBoxStartup7.Checked = CType(My.Settings.Item("StartupFlag7"), Boolean)
        CheckBoxStartup8.Checked = CType(My.Settings.Item("StartupFlag8"), Boolean)
        CheckBoxStartup9.Checked = CType(My.Settings.Item("StartupFlag9"), Boolean)

        CheckBoxOnlyOnce1.Checked = CType(My.Settings.Item("OnlyOnceFlag1"), Boolean)
        CheckBoxOnlyOnce2.Checked = CType(My.Settings.Item("OnlyOnceFlag2"), Boolean)
        CheckBoxOnlyOnce3.Checked = CType(My.Settings.Item("OnlyOnceFlag3"), Boolean)
        CheckBoxOnlyOnce4.Checked = CType(My.Settings.Item("OnlyOnceFlag4"), Boolean)
        CheckBoxOnlyOnce5.Checked = CType(My.Settings.Item("OnlyOnceFlag5"), Boolean)
        CheckBoxOnlyOnce6.Checked = CType(My.Settings.Item("OnlyOnceFlag6"), Boolean)
        CheckBoxOnlyOnce7.Checked = CType(My.Settings.Item("OnlyOnceFlag7"), Boolean)
        CheckBoxOnlyOnce8.Checked = CType(My.Settings.Item("OnlyOnceFlag8"), Boolean)
        CheckBoxOnlyOnce9.Checked = CType(My.Settings.Item("OnlyOnceFlag9"), Boolean)

        CheckBoxMinimized1.Checked = CType(My.Settings.Item("Minimized1"), Boolean)
        CheckBoxMinimized2.Checked = CType(My.Settings.Item("Minimized2"), Boolean)
        CheckBoxMinimized3.Checked = CType(My.Settings.Item("Minimized3"), Boolean)
        CheckBoxMinimized4.Checked = CType(My.Settings.Item("Minimized4"), Boolean)
        CheckBoxMinimized5.Checked = CType(My.Settings.Item("Minimized5"), Boolean)
        CheckBoxMinimized6.Checked = CType(My.Settings.Item("Minimized6"), Boolean)
        CheckBoxMinimized7.Checked = CType(My.Settings.Item("Minimized7"), Boolean)
        CheckBoxMinimized8.Checked = CType(My.Settings.Item("Minimized8"), Boolean)
        CheckBoxMinimized9.Checked = CType(My.Settings.Item("Minimized9"), Boolean)


        ' Saved paths go through FuncEnvironmentCharacterChange with an empty third argument
        ' before display, so each text box shows the converted path, not the raw setting.
        TextBoxPathName1.Text = FuncEnvironmentCharacterChange(ThisMethodName, My.Settings.Item("PathName1"), "")
        TextBoxPathName2.Text = FuncEnvironmentCharacterChange(ThisMethodName, My.Settings.Item("PathName2"), "")
        TextBoxPathName3.Text = FuncEnvironmentCharacterChange(ThisMethodName, My.Settings.Item("PathName3"), "")
        TextBoxPathName4.Text = FuncEnvironmentCharacterChange(ThisMethodName, My.Settings.Item("PathName4"), "")
        TextBoxPathName5.Text = FuncEnvironmentCharacterChange(ThisMethodName, My.Settings.Item("PathName5"), "")
        TextBoxPathName6.Text = FuncEnvironmentCharacterChange(ThisMethodName, My.Settings.Item("PathName6"), "")
        TextBoxPathName7.Text = FuncEnvironmentCharacterChange(ThisMethodName, My.Settings.Item("PathName7"), "")
        TextBoxPathName8.Text = FuncEnvironmentCharacterChange(ThisMethodName, My.Settings.Item("PathName8"), "")
        TextBoxPathName9.Text = FuncEnvironmentCharacterChange(ThisMethodName, My.Settings.Item("PathName9"), "")

        ' File names and options are shown exactly as stored, with no conversion.
        TextBoxFileName1.Text = CType(My.Settings.Item("FileName1"), String)
        TextBoxFileName2.Text = CType(My.Settings.Item("FileName2"), String)
        TextBoxFileName3.Text = CType(My.Settings.Item("FileName3"), String)
        TextBoxFileName4.Text = CType(My.Settings.Item("FileName4"), String)
        TextBoxFileName5.Text = CType(My.Settings.Item("FileName5"), String)
        TextBoxFileName6.Text = CType(My.Settings.Item("FileName6"), String)
        TextBoxFileName7.Text = CType(My.Settings.Item("FileName7"), String)
        TextBoxFileName8.Text = CType(My.Settings.Item("FileName8"), String)
        TextBoxFileName9.Text = CType(My.Settings.Item("FileName9"), String)

        TextBoxOption1.Text = CType(My.Settings.Item("Option1"), String)
        TextBoxOption2.Text = CType(My.Settings.Item("Option2"), String)
        TextBoxOption3.Text = CType(My.Settings.Item("Option3"), String)
        TextBoxOption4.Text = CType(My.Settings.Item("Option4"), String)
        TextBoxOption5.Text = CType(My.Settings.Item("Option5"), String)
        TextBoxOption6.Text = CType(My.Settings.Item("Option6"), String)
        TextBoxOption7.Text = CType(My.Settings.Item("Option7"), String)
        TextBoxOption8.Text = CType(My.Settings.Item("Option8"), String)
        TextBoxOption9.Text = CType(My.Settings.Item("Option9"), String)

        ' The last run time and the seconds-later value are stored and shown as plain strings;
        ' nothing here parses or validates them.
        TextBoxLastDateTime1.Text = CType(My.Settings.Item("LastDateTime1"), String)
        TextBoxLastDateTime2.Text = CType(My.Settings.Item("LastDateTime2"), String)
        TextBoxLastDateTime3.Text = CType(My.Settings.Item("LastDateTime3"), String)
        TextBoxLastDateTime4.Text = CType(My.Settings.Item("LastDateTime4"), String)
        TextBoxLastDateTime5.Text = CType(My.Settings.Item("LastDateTime5"), String)
        TextBoxLastDateTime6.Text = CType(My.Settings.Item("LastDateTime6"), String)
        TextBoxLastDateTime7.Text = CType(My.Settings.Item("LastDateTime7"), String)
        TextBoxLastDateTime8.Text = CType(My.Settings.Item("LastDateTime8"), String)
        TextBoxLastDateTime9.Text = CType(My.Settings.Item("LastDateTime9"), String)

        TextBoxSecondLater1.Text = CType(My.Settings.Item("SecondLater1"), String)
        TextBoxSecondLater2.Text = CType(My.Settings.Item("SecondLater2"), String)
        TextBoxSecondLater3.Text = CType(My.Settings.Item("SecondLater3"), String)
        TextBoxSecondLater4.Text = CType(My.Settings.Item("SecondLater4"), String)
        TextBoxSecondLater5.Text = CType(My.Settings.Item("SecondLater5"), String)
        TextBoxSecondLater6.Text = CType(My.Settings.Item("SecondLater6"), String)
        TextBoxSecondLater7.Text = CType(My.Settings.Item("SecondLater7"), String)
        TextBoxSecondLater8.Text = CType(My.Settings.Item("SecondLater8"), String)
        TextBoxSecondLater9.Text = CType(My.Settings.Item("SecondLater9"), String)


        ' >>>>>>  ↓↓↓↓↓↓　チェック「起動」　管理不能となっているので ・・・　<<<<<
        '
        If My.Settings.Item("FileName9") <> "" Then
            '-------------------------------------------------------------------------------
            '  フォーム　設定 9件目まで設定済みの時
            '-------------------------------------------------------------------------------
            Me.MinimumSize = New System.Drawing.Size(900, 600)
            ' With a ninth file name set, all nine rows stay visible and the height is fixed at
            ' 600, while the width may range from 900 to 1280.
            Me.MaximumSize = New System.Drawing.Size(1280, 600)

        Else
            '-------------------------------------------------------------------------------
            '  フォーム　設定 9 件目未設定の時
            '-------------------------------------------------------------------------------
            Dim n As Integer
            ' Searches down from row 9 for the last row that has a file name, testing at the
            ' bottom of the loop and stopping once n drops below 6, so n always ends between 5 and
            ' 8.
            n = 9
            Do
                ' Str$ gives a leading space for positive numbers, which Trim removes, producing
                ' keys such as "FileName8".
                If My.Settings.Item("FileName" & Trim(Str$(n))) = "" Then
                    n = n - 1
                Else
                    Exit Do
                End If
            Loop Until n < 6

            ' Trace: if row 7 is the last with a file name, rows 9 and 8 are empty and n ends at
            ' 7; if rows 9 down to 6 are all empty, n falls to 5 and the loop stops without
            ' reading FileName5.
            Select Case n
                Case 8
                    ' The height allows 60 pixels per row plus 60 for the rest of the window, e.g.
                    ' n = 8 gives 540; each case hides the label, checkboxes, seconds box and run
                    ' button of row n + 1.
                    Me.Height = n * 60 + 60
                    LabelBangou9.Visible = False                            ' 起動、番号ラベル
                    CheckBoxStartup9.Visible = False                        ' 起動、チェックボックス
                    CheckBoxMinimized9.Visible = False                      ' 最小化、チェックボックス
                    TextBoxSecondLater9.Visible = False                     ' 秒後、テキストボックス
                    CheckBoxOnlyOnce9.Visible = False                       ' 一度だけ、チェックボックス
                    ButtonRun9.Visible = False                              ' 実行、ボタン
                Case 7
                    ' n = 7 gives 7 * 60 + 60 = 480.
                    Me.Height = n * 60 + 60
                    LabelBangou8.Visible = False                            ' 起動、番号ラベル
                    CheckBoxStartup8.Visible = False                        ' 起動、チェックボックス
                    CheckBoxMinimized8.Visible = False                      ' 最小化、チェックボックス
                    TextBoxSecondLater8.Visible = False                     ' 秒後、テキストボックス
                    CheckBoxOnlyOnce8.Visible = False                       ' 一度だけ、チェックボックス
                    ButtonRun8.Visible = False                              ' 実行、ボタン
                Case 6
                    ' n = 6 gives 420.
                    Me.Height = n * 60 + 60
                    LabelBangou7.Visible = False                            ' 起動、番号ラベル
                    CheckBoxStartup7.Visible = False                        ' 起動、チェックボックス
                    CheckBoxMinimized7.Visible = False                      ' 最小化、チェックボックス
                    TextBoxSecondLater7.Visible = False                     ' 秒後、テキストボックス
                    CheckBoxOnlyOnce7.Visible = False                       ' 一度だけ、チェックボックス
                    ButtonRun7.Visible = False                              ' 実行、ボタン
                Case 5
                    ' n = 5 gives 360.
                    Me.Height = n * 60 + 60
                    LabelBangou6.Visible = False                            ' 起動、番号ラベル
                    CheckBoxStartup6.Visible = False                        ' 起動、チェックボックス
                    CheckBoxMinimized6.Visible = False                      ' 最小化、チェックボックス
                    TextBoxSecondLater6.Visible = False                     ' 秒後、テキストボックス
                    CheckBoxOnlyOnce6.Visible = False                       ' 一度だけ、チェックボックス
                    ButtonRun6.Visible = False                              ' 実行、ボタン

                Case Else

            End Select
            ' The minimum and maximum both use the computed height, so the user can resize only
            ' the width, between 900 and 1280.
            Me.MinimumSize = New System.Drawing.Size(900, Me.Height)
            Me.MaximumSize = New System.Drawing.Size(1280, Me.Height)
        End If


        '-------------------------------------------------------------------------------
        ' 「中止」ボタン
        '-------------------------------------------------------------------------------

        ButtonCancel.BackColor = Color.FromKnownColor(KnownColor.Control)
        ' Every load puts the Cancel button back to its normal colour and enables it; focus then
        ' starts on the Close button.
        ButtonCancel.Enabled = True
        ButtonClose.Select()

        ' Both timers start after every control has been filled, so the start-up pass runs once the
        ' window is shown: after the first load, or after the settings form's ReStart, which the
        ' settings form shown at start waits for.
        If Not FormMainReadyFlag And Not FormSettingShowFlag Then
            TimerStartDelay.Enabled = True
            TimerDelayCount.Enabled = True
        End If

        ' Set after the timer decision, so only the first completed FormMainLoad can start the
        ' timers; every later call finds the flag True and leaves them as they are.
        FormMainReadyFlag = True

    End Sub

    '----------------------------------------------------------------------
    ' 引数：   CallModule  ： 呼び出し元モジュール名
    '           Bangou      :  番号１～９
    '
    Public Sub PathFileCheck(CallModule As String, Bangou As String)

        Dim ThisMethodName As String
        ThisMethodName = ThisFormName + "." + System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim PathName As String
        Dim FileName As String

        ' Bangou is the row number as text, e.g. "3" reads PathName3 and FileName3.
        PathName = CType(My.Settings.Item("PathName" & Bangou), String)
        FileName = CType(My.Settings.Item("FileName" & Bangou), String)
        ' The path is converted the same way as for the text boxes, so the existence checks run on
        ' the converted path.
        PathName = FunctionEnvironmentCharacterChange.FuncEnvironmentCharacterChange(ThisMethodName, PathName, "")

        ' While this setting is True, every check is skipped, so after one error has been
        ' reported, later calls for any row raise no further dialogs as long as it stays True.
        If Not My.Settings.Item("FormSetting_EndFlag") Then

            ' An empty path means the row is not checked at all, even if a file name is set.
            If PathName <> "" Then

                ' File.Exists returns False for a directory, so an existing folder combined with
                ' an empty FileName is reported as a missing file.
                If System.IO.Directory.Exists(PathName) Then
                    ' パスの存在を確認したところ、存在したとき
                    If Not System.IO.File.Exists(PathName & "\" & FileName) Then
                        ' パス＋ファイル名の存在を確認したところ、存在しないとき ＝ 異常 ＝ ファイル名の設定エラーで知らせる
                        My.Settings.Item("FormSetting_EndFlag") = True
                        ' The flag is set before ButtonSetting is clicked, so the settings form
                        ' opens for this error and further checks stay silent.
                        ButtonSetting.PerformClick()

                        ' OK returns with the settings form left open for correction; Cancel runs
                        ' End, which stops the whole process at once without the usual form
                        ' closing events.
                        If DialogResult.Cancel = MessageBox.Show("設定されているファイルが見つかりません。" & vbCrLf & vbCrLf &
                                                                  "設定項目" & vbCrLf &
                                                                  "    PathName" & Bangou & "'" & vbCrLf &
                                                                  "設定値" & vbCrLf &
                                                                  PathName & "'" & vbCrLf & vbCrLf &
                                                                  "表示されているフォームで修正してください。" _
                                                                  , ModuleInitialize.DialogTitle & "  ファイル名設定エラー" _
                                                                  , MessageBoxButtons.OKCancel _
                                                                  , MessageBoxIcon.Information _
                                                                  , MessageBoxDefaultButton.Button1) Then
                            ' Cancel が押された場合の処理
                            End
                        End If
                    End If
                Else
                    ' フォルダ名設定エラーで知らせる
                    My.Settings.Item("FormSetting_EndFlag") = True
                    ' A missing folder follows the same order as a missing file: set the flag,
                    ' open the settings form through ButtonSetting, then ask; the path in the
                    ' message is the one returned by FuncFolderResolution, not the raw setting.
                    ButtonSetting.PerformClick()

                    ' As for a missing file, Cancel stops the whole program at once with End.
                    If DialogResult.Cancel = MessageBox.Show("設定されているパスが見つかりません。" & vbCrLf & vbCrLf &
                                     "設定項目" & "  " & "PathName" & Bangou & vbCrLf & vbCrLf &
                                     "設定値" & "      " & FuncFolderResolution(ThisMethodName, PathName, "", 20, 2) & vbCrLf & vbCrLf &
                                     "表示されているフォームで修正してください。" _
                                     , ModuleInitialize.DialogTitle _
                                     , MessageBoxButtons.OKCancel _
                                     , MessageBoxIcon.Information _
                                     , MessageBoxDefaultButton.Button1) Then
                        End
                    End If
                End If
            End If
        End If
    End Sub
End Class
