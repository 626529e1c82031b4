Option Explicit On   'サラレバ手入力
Option Compare Binary   '文字素順（大文字と小文字を区別する。Compare Text:大文字と小文字を区別しない)
Option Strict Off   '暗黙のデータ型変換を許可(On)「暗黙の縮小型... => Off」
'http://dobon.net/vb/dotnet/beginner/equal.html
Imports System
Imports System.Xml.Serialization
Imports System.Threading
Imports System.Web

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ticks every 100 ms, so SecondCount counts tenths of a second. It counts once the start delay
    ''' is over, when Cancel is disabled, so each row's "Second later" follows the start delay, as
    ''' the countdown shows it.
    ''' </summary>
    Private Sub TimerDelayCount_Tick(sender As Object, e As EventArgs) Handles TimerDelayCount.Tick
        If Not ButtonCancel.Enabled Then SecondCount = SecondCount + 1
    End Sub

    ''' <summary>
    ''' The first tick after the window is shown runs the start-up pass, which stops this timer.
    ''' Each pass, after ReStart too, starts from a clean count and no Cancel.
    ''' </summary>
    Private Sub TimerStartDelay_Tick(sender As Object, e As EventArgs) Handles TimerStartDelay.Tick
        SecondCount = 0
        CancelFlag = False
        ProcessSyori(ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        CancelFlag = True
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonSetting_Click(sender As Object, e As EventArgs) Handles ButtonSetting.Click
        FormSetting.Show()
        FormSetting.Activate()
    End Sub

    ''' <summary>
    ''' Saves the window's position and size and the check boxes that FormMainLoad reads.
    ''' </summary>
    Private Sub FormMain_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        My.Settings.Item(Me.Name & "_Left") = Me.Left
        My.Settings.Item(Me.Name & "_Top") = Me.Top
        My.Settings.Item(Me.Name & "_Width") = Me.Width
        My.Settings.Item(Me.Name & "_Height") = Me.Height
        For Bangou As Integer = 1 To 9
            My.Settings.Item("StartupFlag" & Bangou) = CType(Me.Controls("CheckBoxStartup" & Bangou), CheckBox).Checked
            My.Settings.Item("OnlyOnceFlag" & Bangou) = CType(Me.Controls("CheckBoxOnlyOnce" & Bangou), CheckBox).Checked
            My.Settings.Item("Minimized" & Bangou) = CType(Me.Controls("CheckBoxMinimized" & Bangou), CheckBox).Checked
        Next
        My.Settings.Item("StartDelay") = CheckBoxStartDelay.Checked
        My.Settings.Item("TopMost") = CheckBoxTopMost.Checked
        My.Settings.Item("AutoClose") = CheckBoxAutoClose.Checked
        My.Settings.Item("BuildCheck") = CheckBoxBuildCheck.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Launches row N's PathName\FileName with its Option, minimized when the row says so, and
    ''' records the time in the form that the once-a-day test compares.
    ''' </summary>
    Private Sub ButtonRun_Click(sender As Object, e As EventArgs) Handles ButtonRun1.Click, ButtonRun2.Click, ButtonRun3.Click, ButtonRun4.Click, ButtonRun5.Click, ButtonRun6.Click, ButtonRun7.Click, ButtonRun8.Click, ButtonRun9.Click
        Dim MyModuleName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim Bangou As String = Strings.Right(CType(sender, Button).Name, 1)
        Dim PathFileName As String = Me.Controls("TextBoxPathName" & Bangou).Text & "\" & Me.Controls("TextBoxFileName" & Bangou).Text

        Try
            Dim StartInfo As New ProcessStartInfo(PathFileName, Me.Controls("TextBoxOption" & Bangou).Text)
            If CType(Me.Controls("CheckBoxMinimized" & Bangou), CheckBox).Checked Then
                StartInfo.WindowStyle = ProcessWindowStyle.Minimized
            End If
            Process.Start(StartInfo)
        Catch ex As Exception
            DialogMessage = "モジュール名    " & MyModuleName & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & PathFileName & " を実行出来ませんでした。" & vbCrLf & "    無視して処理を継続します。"
            MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
            Exit Sub
        End Try

        Me.Controls("TextBoxLastDateTime" & Bangou).Text = Format(Now, "yyyy/MM/dd  HH:mm:ss")
        My.Settings.Item("LastDateTime" & Bangou) = Me.Controls("TextBoxLastDateTime" & Bangou).Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Opens the row's folder in explorer.exe, the file manager.
    ''' </summary>
    Private Sub TextBoxPathName_Click(sender As Object, e As EventArgs) Handles TextBoxPathName1.Click, TextBoxPathName2.Click, TextBoxPathName3.Click, TextBoxPathName4.Click, TextBoxPathName5.Click, TextBoxPathName6.Click, TextBoxPathName7.Click, TextBoxPathName8.Click, TextBoxPathName9.Click
        Dim MyModuleName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim PathName As String = CType(sender, TextBox).Text

        If PathName = "" Then Exit Sub
        Try
            Process.Start("explorer.exe", """" & PathName & """")
        Catch ex As Exception
            DialogMessage = "モジュール名    " & MyModuleName & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & PathName & " を開けませんでした。"
            MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
        End Try
    End Sub

End Class
