' Declares the fields and controls of the loader's main form. Plain flags and counters hold run
' state: a ready flag other code can read, a fixed start time string, wait flags numbered 1 to 9,
' an elapsed count and options for build check, auto close and start delay. The designer-style
' controls give each numbered entry a path, file name, option, last date-time, check boxes, a
' waiting label and a run button. The form also has timers for the start delay and the count. The
' constructor and Dispose follow the usual designer pattern.
Imports System.Threading
Imports Microsoft.Win32

''' <summary>
''' メイン画面クラス。　
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region " メンバー変数 "

    ''' <summary>
    ''' Read during field initialization, before New calls InitializeComponent, so it keeps the Name
    ''' the base Form had then and does not follow later changes to Name.
    ''' </summary>
    Private ThisFormName As String = MyBase.Name               'フォームクラス名(Sub New()時使用のため)
    ''' <summary>
    ''' Public, so code outside the form can read it, and it starts False for each new instance.
    ''' </summary>
    Public FormMainReadyFlag As Boolean = False                'FormMain_Shown正常完了フラグ


    ''' <summary>
    ''' Formatted once when the object is built and kept as text, not as a DateTime. The pattern
    ''' puts two spaces between date and 24-hour time. In .NET formatting the "/" becomes the
    ''' current culture's date separator.
    ''' </summary>
    Private GenDateTime As String = Format(Now, "yyyy/MM/dd  HH:mm:ss")            'カウントタイマースタート日時

    ''' <summary>
    ''' WaitFlagAll plus one flag for each entry number from 1 to 9, all False on creation.
    ''' </summary>
    Private WaitFlagAll As Boolean = False
    Private WaitFlag1 As Boolean = False
    Private WaitFlag2 As Boolean = False
    Private WaitFlag3 As Boolean = False
    Private WaitFlag4 As Boolean = False
    Private WaitFlag5 As Boolean = False
    Private WaitFlag6 As Boolean = False
    Private WaitFlag7 As Boolean = False
    Private WaitFlag8 As Boolean = False
    Private WaitFlag9 As Boolean = False

    ''' <summary>
    ''' Counting starts from zero each time the form is created, and again at each start-up pass.
    ''' </summary>
    Private SecondCount As Integer = 0                          '経過秒数
    ''' <summary>
    ''' Starts empty, while the file name is set to an executable name, so any use of the pair
    ''' depends on the path being set elsewhere.
    ''' </summary>
    Private SysInfoPathName As String = ""              'ビルド日時取得
    Private SysInfoFileName As String = "AsBuildGet.exe"
    ''' <summary>
    ''' Build check, auto close and start delay all default to off.
    ''' </summary>
    Private BuildCheckFlag As Boolean = False           'ビルド日時チェックフラグ
    Private AutoCloseFlag As Boolean = False           'スタートアップ後　自動終了フラグ
    Private StartDelayFlag As Boolean = False
    ''' <summary>
    ''' Default value 3 for the start delay until something else replaces it.
    ''' </summary>
    Private StartDelayTime As Integer = 3
    Private CancelFlag As Boolean = False

#End Region

    ''' <summary>
    ''' Field initializers above have already run when this body starts, so they cannot rely on
    ''' controls created by InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if releasing the components throws.
        Try
            ' Managed components are released only on an explicit dispose, when disposing is True,
            ' and only if a container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and Friend exposes them to
    ''' the rest of the assembly.
    ''' </summary>
    Friend WithEvents TextBoxSecondLater6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSecondLater3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can touch these controls
    ''' directly.
    ''' </summary>
    Friend WithEvents TimerStartDelay As System.Windows.Forms.Timer
    Friend WithEvents TimerDelayCount As System.Windows.Forms.Timer
    Friend WithEvents CheckBoxAutoClose As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTopMost As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStartDelay As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxStartDelay As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents LabelSec As System.Windows.Forms.Label
    Friend WithEvents CheckBoxMinimized1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMinimized2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMinimized3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMinimized4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMinimized5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMinimized6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBuildCheck As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMinimized9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMinimized8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMinimized7 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelLastDateTime As System.Windows.Forms.Label
    Friend WithEvents LabelOption As System.Windows.Forms.Label
    Friend WithEvents LabelFilename As System.Windows.Forms.Label
    Friend WithEvents LabelPathName As System.Windows.Forms.Label
    Friend WithEvents TextBoxSecondLater9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSecondLater8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSecondLater7 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxOnlyOnce9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxOnlyOnce8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxOnlyOnce7 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelBangou7 As System.Windows.Forms.Label
    Friend WithEvents LabelBangou8 As System.Windows.Forms.Label
    Friend WithEvents LabelBangou9 As System.Windows.Forms.Label
    ''' <summary>
    ''' Controls for entry 9; entries 8 and 7 below repeat the same set with their own number.
    ''' </summary>
    Friend WithEvents ButtonRun9 As System.Windows.Forms.Button
    Friend WithEvents LabelWaiting9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLastDateTime9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOption9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFileName9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPathName9 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxStartup9 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonRun8 As System.Windows.Forms.Button
    Friend WithEvents LabelWaiting8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLastDateTime8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOption8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFileName8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPathName8 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxStartup8 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonRun7 As System.Windows.Forms.Button
    Friend WithEvents LabelWaiting7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLastDateTime7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOption7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFileName7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPathName7 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxStartup7 As System.Windows.Forms.CheckBox

End Class
