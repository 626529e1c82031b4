''' <summary>
''' Process-wide globals shared by every module.
''' </summary>
Module ModuleInitialize

    Public ComputerName As String = System.Net.Dns.GetHostName()       'システム名取得
    Public UserName As String = Environment.GetEnvironmentVariable("UserName")  'ログインユーザー
    Public ProgramName As String = Process.GetCurrentProcess().ProcessName & ".exe"   '自身を顕すプロセス名
    ''' <summary>
    ''' Module fields are set in textual order before Initialize runs. ManualFileName and
    ''' ManualXlsFileName therefore use the process name, not the title assigned later.
    ''' </summary>
    Public ProgramTitle As String = Process.GetCurrentProcess().ProcessName '自身を顕す名称
    Public ProgramVersion As String = ""    '自身の更新履歴

    Public DialogTitle As String = ""           'MsgBoxタイトル　大元
    Public DialogTitlePrefix As String = ""         'MsgBoxタイトルの接頭辞
    Public DialogMessage As String = ""         'MsgBox表示するとき、setする
    ''' <summary>
    ''' Holds the MsgBoxResult of the most recent dialog as an Integer.
    ''' </summary>
    Public DialogAnswer As Integer = 0          'MsgBoxの戻り値 integer
    Public DebugModeFlag As Boolean = False '通常はFalse。Trueにして再コンパイルすると、デバック実行となる。デバック実行時、いくつかの追加情報がメッセージに表示される。

    Public ExecutePathFileName As String = ""    '自身の実行ファイル名 パスあり
    Public ExecutePathName As String = ""    '自身の実行ファイルのパス
    Public ExecuteFileName As String = ""     '実行ファイル名 フォルダ情報なし
    Public ExecuteBaseName As String = ""    '自身の実行ファイルのベース名

    Public ManualFileName As String = ProgramTitle & "_Manual.pdf"        '利用説明
    Public ManualXlsFileName As String = ProgramTitle & "_Manual.xls"        '利用説明

    Public FormGuideMessage As String = ""      'フォーム左上のチェックボックスによる説明文
    Public HelpMessage As String        'ヘルプメッセージ

    Public ConfigBaseName As String = ""   'コンフィグベース名
    Public ResolutionPathName As String = ""               'パス等解決する。
    Public CommandLineArgumentAll As String = ""        '起動パラメータ
    ''' <summary>
    ''' Gates LogOut. It is set by the /LogOut switch and also temporarily during
    ''' environment-variable errors.
    ''' </summary>
    Public LogOutFlag As Boolean = False    'LogOutする。
    Public FormSettingShowFlag As Boolean = False   'メインフォームを起動したいとき、１日に一度チェックは抑止する。

    Public WindowLimitX As Integer = 0  'フォームの移動限界　フォームのLimitX、Yは移動範囲。WindowLimit = スクリーンサイズ - 移動範囲

    Public ExcelInstallFlag As Boolean = False

    ''' <summary>
    ''' Must run before other modules read DialogTitle or the Execute* names, because this call
    ''' fills them.
    ''' </summary>
    Public Sub Initialize(CallModule As String)
        Dim CallerName As String = System.Reflection.MethodBase.GetCurrentMethod().Name   '自モジュール名

        ProgramTitle = "AsStartupLoader"


        ProgramVersion = "Ver 0.00  2016-03-02  Wed  14:42:19"
        ProgramVersion = "Ver 1.29  2024-07-03  Wed  20:59:19"    'プロジェクト初版作成
        ProgramVersion = "Ver 1.30  2024-07-03  Wed  23:03:19"
        ProgramVersion = "Ver 1.31  2024-07-09  Tue  22:38:19"    '起動パラメータ処理ミス
        ProgramVersion = "Ver 1.32  2024-07-10  Wed  17:54:19"
        ' Only this last assignment takes effect.
        ProgramVersion = "Ver 1.33  2024-07-21  Sun  22:25:19"    '起動パラメータにマニュアルフォルダ作成用Exelへのパスを追加

        ' Left(…, 9) takes "Ver 1.33 ", which assumes a four-character version number.
        DialogTitle = DialogTitlePrefix & ProgramName & "  " & Left(ProgramVersion, 9)

        '　起動時のパラメータを受け取る=StartParameterAcquisition
        '   第一引数にはプログラムの実行パスが入る。
        StartParameterAcquisition(CallerName)

        ' The start message goes to the log once the switches are read, so /LogOut records it.
        LogOut(CallerName, CallModule & "  Start  " & DialogTitle & "  " & CommandLineArgumentAll)

    End Sub

End Module
