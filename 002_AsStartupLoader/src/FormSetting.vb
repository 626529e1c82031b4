''' <summary>
''' Edits the nine program rows and the start delay time that the main form shows read-only.
''' </summary>
Public Class FormSetting
    Private ThisFormName As String = ""

    Private Sub FormSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ThisFormName = Me.Name

        Me.Text = DialogTitle & "  Setting"
        Me.Left = My.Settings.Item(Me.Name & "_Left")
        Me.Top = My.Settings.Item(Me.Name & "_Top")

        ' Paths are shown as stored, %NAME% included.
        For Bangou As Integer = 1 To 9
            DataGridViewRows.Rows.Add(Bangou,
                                      My.Settings.Item("ProgramName" & Bangou),
                                      My.Settings.Item("PathName" & Bangou),
                                      My.Settings.Item("FileName" & Bangou),
                                      My.Settings.Item("Option" & Bangou),
                                      My.Settings.Item("SecondLater" & Bangou))
        Next
        TextBoxStartDelayTime.Text = My.Settings.Item("StartDelayTime")
    End Sub

    ''' <summary>
    ''' Stores the edits and the form position in My.Settings and saves them.
    ''' </summary>
    Private Sub SettingSave()
        DataGridViewRows.EndEdit()
        For Each Row As DataGridViewRow In DataGridViewRows.Rows
            Dim Bangou As String = Row.Cells(ColumnBangou.Index).Value
            My.Settings.Item("ProgramName" & Bangou) = Row.Cells(ColumnProgramName.Index).Value & ""
            My.Settings.Item("PathName" & Bangou) = Row.Cells(ColumnPathName.Index).Value & ""
            My.Settings.Item("FileName" & Bangou) = Row.Cells(ColumnFileName.Index).Value & ""
            My.Settings.Item("Option" & Bangou) = Row.Cells(ColumnOption.Index).Value & ""
            My.Settings.Item("SecondLater" & Bangou) = Row.Cells(ColumnSecondLater.Index).Value & ""
        Next
        My.Settings.Item("StartDelayTime") = CInt(Val(TextBoxStartDelayTime.Text))
        My.Settings.Item(Me.Name & "_Left") = Me.Left
        My.Settings.Item(Me.Name & "_Top") = Me.Top
        My.Settings.Save()
    End Sub

    Private Sub ButtonReturn_Click(sender As Object, e As EventArgs) Handles ButtonReturn.Click
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod().Name

        SettingSave()
        FormMain.FormMainLoad(CallModule)
        FormMain.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the main form's start-up again with the edits: FormMainLoad, whose timers then start
    ''' the start-up pass, with the main form shown again.
    ''' </summary>
    Private Sub ButtonReStart_Click(sender As Object, e As EventArgs) Handles ButtonReStart.Click
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod().Name

        SettingSave()
        FormSettingShowFlag = False
        FormMain.FormMainReadyFlag = False
        FormMain.FormMainLoad(CallModule)
        FormMain.WindowState = FormWindowState.Normal
        FormMain.Show()
        Me.Close()
    End Sub
End Class
