Imports AsStartupLoader

''' <summary>
''' The settings form, opened from the main window or at start.
''' </summary>
Public Class FormSettingTests
    Inherits Rows

    Private Sub EditRow(Setting As FormSetting, Bangou As Integer, ProgramName As String, OptionText As String)
        ' The grid is filled with rows 1 to 9 in order when it loads, so row Bangou sits at index
        ' Bangou - 1.
        Dim Row As DataGridViewRow = Setting.DataGridViewRows.Rows(Bangou - 1)
        Row.Cells(Setting.ColumnProgramName.Index).Value = ProgramName
        Row.Cells(Setting.ColumnPathName.Index).Value = Folder
        Row.Cells(Setting.ColumnFileName.Index).Value = "job.sh"
        Row.Cells(Setting.ColumnOption.Index).Value = OptionText
        Row.Cells(Setting.ColumnSecondLater.Index).Value = "0"
    End Sub

    <Fact>
    Public Sub Return_KeepsTheEditsAndTheMainWindowShowsThem()
        SetRow(1, True, "0")
        Form.Show()
        ' The first pass must launch row 1 before the settings form is opened.
        Assert.True(PumpUntil(Function() Launched().Length = 1, 10))
        Form.ButtonSetting.PerformClick()
        Dim Setting As FormSetting = AsStartupLoader.My.MyProject.Forms.FormSetting
        Assert.True(Setting.Visible)
        EditRow(Setting, 2, "Edited", "--edited")
        ' The text "7" is saved as the integer 7 through Val and CInt.
        Setting.TextBoxStartDelayTime.Text = "7"
        Setting.Left = 310

        Setting.ButtonReturn.PerformClick()

        ' Return saves, reloads the main form and closes the settings form, which disposes it.
        Assert.True(Setting.IsDisposed)
        Assert.Equal("Edited", Form.CheckBoxStartup2.Text)
        Assert.Equal(Folder, Form.TextBoxPathName2.Text)
        Assert.Equal("--edited", Form.TextBoxOption2.Text)
        Settings.Reload()
        Assert.Equal("Edited", Settings.ProgramName2)
        Assert.Equal("job.sh", Settings.FileName2)
        Assert.Equal("0", Settings.SecondLater2)
        Assert.Equal(7, Settings.StartDelayTime)
        Assert.Equal(310, Settings.FormSetting_Left)
        ' Unlike ReStart, Return leaves FormMainReadyFlag as it is, and no second launch follows.
        PumpUntil(Function() False, 1)
        Assert.Single(Launched())
    End Sub

    <Fact>
    Public Sub ReStart_FromTheStartWithTheSettingsForm_RunsTheStartUpWithTheEdits()
        ' With FormSettingShowFlag set, the settings form opens at start with Return disabled,
        ' while the start-up pass is already counting down, as the enabled Cancel button shows.
        FormSettingShowFlag = True
        Settings.StartupFlag1 = True
        Form.Show()
        Dim Setting As FormSetting = AsStartupLoader.My.MyProject.Forms.FormSetting
        Assert.True(Setting.Visible)
        Assert.False(Setting.ButtonReturn.Enabled)
        PumpUntil(Function() False, 1)
        Assert.True(Form.ButtonCancel.Enabled)
        EditRow(Setting, 1, "Restarted", "--restarted")

        ' ReStart clears that flag and the ready flag, so FormMainLoad runs the start-up pass
        ' again with the edited row.
        Setting.ButtonReStart.PerformClick()

        Assert.True(Form.Visible)
        Assert.Equal("Restarted", Form.CheckBoxStartup1.Text)
        Assert.True(PumpUntil(Function() Launched().Length = 1, 10))
        Assert.EndsWith(" --restarted", Launched()(0))
        Assert.False(AsStartupLoader.My.MyProject.Forms.FormSetting.Visible)
    End Sub

    ''' <summary>
    ''' Setting then ReStart, as a user does it from the main window; the Unix time of the click.
    ''' </summary>
    Private Function ReStartFromTheMainWindow() As Double
        Form.ButtonSetting.PerformClick()
        ' The time is taken once the settings form is open, just before ReStart is clicked.
        Dim Clicked As Double = UnixNow()
        AsStartupLoader.My.MyProject.Forms.FormSetting.ButtonReStart.PerformClick()
        Return Clicked
    End Function

    <Fact>
    Public Sub ReStart_AfterAFinishedPass_WaitsTheSecondLaterAgain()
        SetRow(3, True, "2")
        Form.Show()
        Assert.True(PumpUntil(Function() Launched().Length = 1, 10))

        Dim Clicked As Double = ReStartFromTheMainWindow()

        Assert.True(PumpUntil(Function() Launched().Length = 2, 10))
        ' Row 3's 2 seconds are counted again from the restart, not from the first show.
        Assert.InRange(StartedAt(Launched()(1)) - Clicked, 2, 6)
    End Sub

    <Fact>
    Public Sub ReStart_AfterACancel_LaunchesOnceTheDelayIsOver()
        Assert.True(ShowAndCancelTheStartDelay(3, 2))
        Assert.Empty(Launched())

        Dim Clicked As Double = ReStartFromTheMainWindow()

        Assert.True(PumpUntil(Function() Launched().Length = 1, 10))
        ' The row launches at least 2 seconds after the click, so the restart waits out its delay
        ' in full.
        Assert.InRange(StartedAt(Launched()(0)) - Clicked, 2, 6)
    End Sub
End Class
