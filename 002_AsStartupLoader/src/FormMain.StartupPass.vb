' Runs the launcher form's startup pass over nine program slots. It checks each slot's path and
' marks the slots that should run automatically this time. If StartDelayFlag is set, it counts
' down a shared start delay that can be cancelled. It then waits for each marked slot's own delay
' and clicks that slot's Run button. The form fields WaitFlag1 to WaitFlag9 and WaitFlagAll hold
' the pass's state, and CancelFlag, AutoCloseFlag and SecondCount are read while DoEvents lets
' other handlers run. After every slot has fired, it can log a changed Windows version and start a
' system-information program, then clicks ButtonClose if auto-close is on.
Imports System.IO
Imports System.Text
Imports Microsoft.Win32

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole pass in one call on the UI thread, so it does not return until every queued
    ''' slot has fired or the countdown was cancelled. CallModule is not read here.
    ''' </summary>
    Private Sub ProcessSyori(ByVal CallModule As String)

        ' Holds "FormName.ProcessSyori", which is passed to PathFileCheck and GetCommandPromptVer
        ' and shown in error dialogs so a message names where it came from.
        Dim MyModuleName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod().Name

        ' Stops TimerStartDelay first. The waits below pump messages with DoEvents, and a WinForms
        ' timer left enabled could raise its Tick during them.
        TimerStartDelay.Enabled = False

        ' The end flag in the user settings is set to False in memory at the start of each pass;
        ' it is written to disk only if My.Settings.Save runs later.
        My.Settings("FormSetting_EndFlag") = False

        ' Checks slots "1" to "9" in turn before any slot's text boxes are read below, so the slot
        ' checks see whatever PathFileCheck leaves in them.
        PathFileCheck(MyModuleName, "1")
        PathFileCheck(MyModuleName, "2")
        PathFileCheck(MyModuleName, "3")
        PathFileCheck(MyModuleName, "4")
        PathFileCheck(MyModuleName, "5")
        PathFileCheck(MyModuleName, "6")
        PathFileCheck(MyModuleName, "7")
        PathFileCheck(MyModuleName, "8")
        PathFileCheck(MyModuleName, "9")

        ' Sky blue marks auto-close as on; otherwise the checkbox goes back to the normal control
        ' color.
        If CheckBoxAutoClose.Checked Then
            CheckBoxAutoClose.BackColor = Color.SkyBlue
        Else
            CheckBoxAutoClose.BackColor = Color.FromKnownColor(KnownColor.Control)
        End If

        ' An empty file name disables the slot's Run button, and the slot can never be queued. A
        ' named slot gets its inputs enabled, and is queued only if Startup is ticked and the
        ' only-once test passes.
        If TextBoxFileName1.Text = "" Then
            ButtonRun1.Enabled = False
            ButtonRun1.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            CheckBoxStartup1.Enabled = True
            CheckBoxOnlyOnce1.Enabled = True
            CheckBoxMinimized1.Enabled = True
            TextBoxPathName1.Enabled = True
            TextBoxFileName1.Enabled = True
            TextBoxOption1.Enabled = True
            TextBoxLastDateTime1.Enabled = True
            TextBoxSecondLater1.Enabled = True
            If CheckBoxStartup1.Checked Then
                ' A slot is queued if only-once is off, or the stored last-run text is empty, or
                ' its first 10 characters sort before the first 10 of GenDateTime. This is a plain
                ' string comparison, so equal prefixes do not queue. VB's Or and And evaluate both
                ' sides, and Strings.Left on an empty string returns "", so an empty box causes no
                ' error.
                If CheckBoxOnlyOnce1.Checked = False Or (CheckBoxOnlyOnce1.Checked = True And (TextBoxLastDateTime1.Text = "" Or Strings.Left(TextBoxLastDateTime1.Text, 10) < Strings.Left(GenDateTime, 10))) Then
                    ' Setting WaitFlag1 queues the slot for the wait loop below; the yellow button
                    ' and visible label show it is pending.
                    WaitFlag1 = True
                    LabelWaiting1.Show()
                    ButtonRun1.BackColor = Color.Yellow
                Else
                    ' Pale green means Startup is ticked but the only-once test held the slot back
                    ' on this pass.
                    ButtonRun1.BackColor = Color.FromArgb(240, 255, 240)
                End If
            End If
        End If

        ' Slots 2 to 9 repeat slot 1's rule exactly, each with its own numbered controls and
        ' WaitFlag.
        If TextBoxFileName2.Text = "" Then
            ButtonRun2.Enabled = False
            ButtonRun2.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            CheckBoxStartup2.Enabled = True
            CheckBoxOnlyOnce2.Enabled = True
            CheckBoxMinimized2.Enabled = True
            TextBoxPathName2.Enabled = True
            TextBoxFileName2.Enabled = True
            TextBoxOption2.Enabled = True
            TextBoxLastDateTime2.Enabled = True
            TextBoxSecondLater2.Enabled = True
            If CheckBoxStartup2.Checked Then
                If CheckBoxOnlyOnce2.Checked = False Or (CheckBoxOnlyOnce2.Checked = True And (TextBoxLastDateTime2.Text = "" Or Strings.Left(TextBoxLastDateTime2.Text, 10) < Strings.Left(GenDateTime, 10))) Then
                    WaitFlag2 = True
                    LabelWaiting2.Show()
                    ButtonRun2.BackColor = Color.Yellow
                Else
                    ButtonRun2.BackColor = Color.FromArgb(240, 255, 240)
                End If
            End If
        End If

        If TextBoxFileName3.Text = "" Then
            ButtonRun3.Enabled = False
            ButtonRun3.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            CheckBoxStartup3.Enabled = True
            CheckBoxOnlyOnce3.Enabled = True
            CheckBoxMinimized3.Enabled = True
            TextBoxPathName3.Enabled = True
            TextBoxFileName3.Enabled = True
            TextBoxOption3.Enabled = True
            TextBoxLastDateTime3.Enabled = True
            TextBoxSecondLater3.Enabled = True
            If CheckBoxStartup3.Checked Then
                If CheckBoxOnlyOnce3.Checked = False Or (CheckBoxOnlyOnce3.Checked = True And (TextBoxLastDateTime3.Text = "" Or Strings.Left(TextBoxLastDateTime3.Text, 10) < Strings.Left(GenDateTime, 10))) Then
                    WaitFlag3 = True
                    LabelWaiting3.Show()
                    ButtonRun3.BackColor = Color.Yellow
                Else
                    ButtonRun3.BackColor = Color.FromArgb(240, 255, 240)
                End If
            End If
        End If

        If TextBoxFileName4.Text = "" Then
            ButtonRun4.Enabled = False
            ButtonRun4.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            CheckBoxStartup4.Enabled = True
            CheckBoxOnlyOnce4.Enabled = True
            CheckBoxMinimized4.Enabled = True
            TextBoxPathName4.Enabled = True
            TextBoxFileName4.Enabled = True
            TextBoxOption4.Enabled = True
            TextBoxLastDateTime4.Enabled = True
            TextBoxSecondLater4.Enabled = True
            If CheckBoxStartup4.Checked Then
                If CheckBoxOnlyOnce4.Checked = False Or (CheckBoxOnlyOnce4.Checked = True And (TextBoxLastDateTime4.Text = "" Or Strings.Left(TextBoxLastDateTime4.Text, 10) < Strings.Left(GenDateTime, 10))) Then
                    WaitFlag4 = True
                    LabelWaiting4.Show()
                    ButtonRun4.BackColor = Color.Yellow
                Else
                    ButtonRun4.BackColor = Color.FromArgb(240, 255, 240)
                End If
            End If
        End If

        If TextBoxFileName5.Text = "" Then
            ButtonRun5.Enabled = False
            ButtonRun5.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            CheckBoxStartup5.Enabled = True
            CheckBoxOnlyOnce5.Enabled = True
            CheckBoxMinimized5.Enabled = True
            TextBoxPathName5.Enabled = True
            TextBoxFileName5.Enabled = True
            TextBoxOption5.Enabled = True
            TextBoxLastDateTime5.Enabled = True
            TextBoxSecondLater5.Enabled = True
            If CheckBoxStartup5.Checked Then
                If CheckBoxOnlyOnce5.Checked = False Or (CheckBoxOnlyOnce5.Checked = True And (TextBoxLastDateTime5.Text = "" Or Strings.Left(TextBoxLastDateTime5.Text, 10) < Strings.Left(GenDateTime, 10))) Then
                    WaitFlag5 = True
                    LabelWaiting5.Show()
                    ButtonRun5.BackColor = Color.Yellow
                Else
                    ButtonRun5.BackColor = Color.FromArgb(240, 255, 240)
                End If
            End If
        End If

        If TextBoxFileName6.Text = "" Then
            ButtonRun6.Enabled = False
            ButtonRun6.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            CheckBoxStartup6.Enabled = True
            CheckBoxOnlyOnce6.Enabled = True
            CheckBoxMinimized6.Enabled = True
            TextBoxPathName6.Enabled = True
            TextBoxFileName6.Enabled = True
            TextBoxOption6.Enabled = True
            TextBoxLastDateTime6.Enabled = True
            TextBoxSecondLater6.Enabled = True
            If CheckBoxStartup6.Checked Then
                If CheckBoxOnlyOnce6.Checked = False Or (CheckBoxOnlyOnce6.Checked = True And (TextBoxLastDateTime6.Text = "" Or Strings.Left(TextBoxLastDateTime6.Text, 10) < Strings.Left(GenDateTime, 10))) Then
                    WaitFlag6 = True
                    LabelWaiting6.Show()
                    ButtonRun6.BackColor = Color.Yellow
                Else
                    ButtonRun6.BackColor = Color.FromArgb(240, 255, 240)
                End If
            End If
        End If

        If TextBoxFileName7.Text = "" Then
            ButtonRun7.Enabled = False
            ButtonRun7.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            CheckBoxStartup7.Enabled = True
            CheckBoxOnlyOnce7.Enabled = True
            CheckBoxMinimized7.Enabled = True
            TextBoxPathName7.Enabled = True
            TextBoxFileName7.Enabled = True
            TextBoxOption7.Enabled = True
            TextBoxLastDateTime7.Enabled = True
            TextBoxSecondLater7.Enabled = True
            If CheckBoxStartup7.Checked Then
                If CheckBoxOnlyOnce7.Checked = False Or (CheckBoxOnlyOnce7.Checked = True And (TextBoxLastDateTime7.Text = "" Or Strings.Left(TextBoxLastDateTime7.Text, 10) < Strings.Left(GenDateTime, 10))) Then
                    WaitFlag7 = True
                    LabelWaiting7.Show()
                    ButtonRun7.BackColor = Color.Yellow
                Else
                    ButtonRun7.BackColor = Color.FromArgb(240, 255, 240)
                End If
            End If
        End If

        If TextBoxFileName8.Text = "" Then
            ButtonRun8.Enabled = False
            ButtonRun8.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            CheckBoxStartup8.Enabled = True
            CheckBoxOnlyOnce8.Enabled = True
            CheckBoxMinimized8.Enabled = True
            TextBoxPathName8.Enabled = True
            TextBoxFileName8.Enabled = True
            TextBoxOption8.Enabled = True
            TextBoxLastDateTime8.Enabled = True
            TextBoxSecondLater8.Enabled = True
            If CheckBoxStartup8.Checked Then
                If CheckBoxOnlyOnce8.Checked = False Or (CheckBoxOnlyOnce8.Checked = True And (TextBoxLastDateTime8.Text = "" Or Strings.Left(TextBoxLastDateTime8.Text, 10) < Strings.Left(GenDateTime, 10))) Then
                    WaitFlag8 = True
                    LabelWaiting8.Show()
                    ButtonRun8.BackColor = Color.Yellow
                Else
                    ButtonRun8.BackColor = Color.FromArgb(240, 255, 240)
                End If
            End If
        End If

        ' Slot 9 is the last slot; WaitFlagAll below combines all nine flags.
        If TextBoxFileName9.Text = "" Then
            ButtonRun9.Enabled = False
            ButtonRun9.BackColor = Color.FromKnownColor(KnownColor.Control)
        Else
            CheckBoxStartup9.Enabled = True
            CheckBoxOnlyOnce9.Enabled = True
            CheckBoxMinimized9.Enabled = True
            TextBoxPathName9.Enabled = True
            TextBoxFileName9.Enabled = True
            TextBoxOption9.Enabled = True
            TextBoxLastDateTime9.Enabled = True
            TextBoxSecondLater9.Enabled = True
            If CheckBoxStartup9.Checked Then
                If CheckBoxOnlyOnce9.Checked = False Or (CheckBoxOnlyOnce9.Checked = True And (TextBoxLastDateTime9.Text = "" Or Strings.Left(TextBoxLastDateTime9.Text, 10) < Strings.Left(GenDateTime, 10))) Then
                    WaitFlag9 = True
                    LabelWaiting9.Show()
                    ButtonRun9.BackColor = Color.Yellow
                Else
                    ButtonRun9.BackColor = Color.FromArgb(240, 255, 240)
                End If
            End If
        End If

        ' WaitFlagAll is true when at least one slot is queued; the wait loop runs only while it
        ' stays true.
        WaitFlagAll = WaitFlag1 Or WaitFlag2 Or WaitFlag3 Or WaitFlag4 Or WaitFlag5 Or WaitFlag6 Or WaitFlag7 Or WaitFlag8 Or WaitFlag9

        If StartDelayFlag Then

            ' StartDelayTime is taken as seconds, so a value of 2 gives 2000 ms.
            Dim DelayMilliSeconds As Single = StartDelayTime * 1000
            Dim DelaySleepTime As Integer = 100
            Dim DelayStart As Integer = 0
            Dim DelayPrint As String = ""

            ' Counts down by 100 ms steps, so 2000 ms gives DelayStart values 2000, 1900, down to
            ' 0. That is 21 passes of about 100 ms each, or a little over two seconds.
            For DelayStart = CType(DelayMilliSeconds, Integer) To 0 Step DelaySleepTime * -1

                ' The sleep sets the pace, and DoEvents keeps the form painting and lets the
                ' cancel button's handler set CancelFlag between steps.
                System.Threading.Thread.Sleep(DelaySleepTime)
                Application.DoEvents()

                ' Str puts a leading space before a positive number, which Trim removes. The
                ' branches then give one decimal place. For example, 2000 becomes "2" and then
                ' "2.0", 0 becomes "0.0", and 500 becomes ".5" and then "0.5".
                DelayPrint = Trim(Str(DelayStart / 1000))
                If DelayPrint = "0" Then
                    DelayPrint = DelayPrint & ".0"
                Else
                    If Len(DelayPrint) = 1 Then
                        DelayPrint = DelayPrint & ".0"
                    Else
                        If Strings.Left(DelayPrint, 1) = "." Then
                            DelayPrint = "0" & DelayPrint
                        End If
                    End If
                End If
                ' This catches whole values of two or more digits, which the length test above
                ' misses. For example, 10000 gives "10" and then "10.0".
                If InStr(DelayPrint, ".") = 0 Then
                    DelayPrint = DelayPrint & ".0"
                End If
                TextBoxStartDelay.Text = DelayPrint

                ' Each slot with Startup ticked is checked on every step, even if only-once kept
                ' it from being queued. An empty delay box is an error; a value is needed even for
                ' an immediate start.
                If CheckBoxStartup1.Checked Then
                    If TextBoxSecondLater1.Text = "" Then
                        ButtonRun1.BackColor = Color.Red
                        LabelWaiting1.Text = "Error"
                        LabelWaiting1.ForeColor = Color.Red
                        ' The message asks for 0 when the slot should start at once.
                        DialogMessage = "Second later 1 が未指定です。" & vbCrLf & vbCrLf & "    即時実行でも  0 （ゼロ）を指定してください。 "
                        DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
                        ' Unticking Startup means the dialog is not shown again on the next 100 ms
                        ' step. Clearing WaitFlag1 keeps the slot out of the wait loop;
                        ' WaitFlagAll is recomputed at the end of that loop's first pass.
                        CheckBoxStartup1.Checked = False
                        WaitFlag1 = False
                    Else
                        ' This shows the start delay still left plus the slot's own delay: 3000 ms
                        ' left and a delay of 2 give (3000 + 2000) / 1000 = "5.0". Val reads text
                        ' that is not a number as 0.
                        LabelWaiting1.Text = Format((DelayStart + (Val(TextBoxSecondLater1.Text) * 1000)) / 1000, "#0.0")
                    End If
                End If
                ' Slots 2 to 9 get the same empty-delay check and countdown display as slot 1.
                If CheckBoxStartup2.Checked Then
                    If TextBoxSecondLater2.Text = "" Then
                        ButtonRun2.BackColor = Color.Red
                        LabelWaiting2.Text = "Error"
                        LabelWaiting2.ForeColor = Color.Red
                        DialogMessage = "Second later 2 が未指定です。" & vbCrLf & vbCrLf & "    即時実行でも  0 （ゼロ）を指定してください。 "
                        DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
                        CheckBoxStartup2.Checked = False
                        WaitFlag2 = False
                    Else
                        LabelWaiting2.Text = Format((DelayStart + (Val(TextBoxSecondLater2.Text) * 1000)) / 1000, "#0.0")
                    End If
                End If
                If CheckBoxStartup3.Checked Then
                    If TextBoxSecondLater3.Text = "" Then
                        ButtonRun3.BackColor = Color.Red
                        LabelWaiting3.Text = "Error"
                        LabelWaiting3.ForeColor = Color.Red
                        DialogMessage = "Second later 3 が未指定です。" & vbCrLf & vbCrLf & "    即時実行でも  0 （ゼロ）を指定してください。 "
                        DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
                        CheckBoxStartup3.Checked = False
                        WaitFlag3 = False
                    Else
                        LabelWaiting3.Text = Format((DelayStart + (Val(TextBoxSecondLater3.Text) * 1000)) / 1000, "#0.0")
                    End If
                End If
                If CheckBoxStartup4.Checked Then
                    If TextBoxSecondLater4.Text = "" Then
                        ButtonRun4.BackColor = Color.Red
                        LabelWaiting4.Text = "Error"
                        LabelWaiting4.ForeColor = Color.Red
                        DialogMessage = "Second later 4 が未指定です。" & vbCrLf & vbCrLf & "    即時実行でも  0 （ゼロ）を指定してください。 "
                        DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
                        CheckBoxStartup4.Checked = False
                        WaitFlag4 = False
                    Else
                        LabelWaiting4.Text = Format((DelayStart + (Val(TextBoxSecondLater4.Text) * 1000)) / 1000, "#0.0")
                    End If
                End If
                If CheckBoxStartup5.Checked Then
                    If TextBoxSecondLater5.Text = "" Then
                        ButtonRun5.BackColor = Color.Red
                        LabelWaiting5.Text = "Error"
                        LabelWaiting5.ForeColor = Color.Red
                        DialogMessage = "Second later 5 が未指定です。" & vbCrLf & vbCrLf & "    即時実行でも  0 （ゼロ）を指定してください。 "
                        DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
                        CheckBoxStartup5.Checked = False
                        WaitFlag5 = False
                    Else
                        LabelWaiting5.Text = Format((DelayStart + (Val(TextBoxSecondLater5.Text) * 1000)) / 1000, "#0.0")
                    End If
                End If
                If CheckBoxStartup6.Checked Then
                    If TextBoxSecondLater6.Text = "" Then
                        ButtonRun6.BackColor = Color.Red
                        LabelWaiting6.Text = "Error"
                        LabelWaiting6.ForeColor = Color.Red
                        DialogMessage = "Second later 6 が未指定です。" & vbCrLf & vbCrLf & "    即時実行でも  0 （ゼロ）を指定してください。 "
                        DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
                        CheckBoxStartup6.Checked = False
                        WaitFlag6 = False
                    Else
                        LabelWaiting6.Text = Format((DelayStart + (Val(TextBoxSecondLater6.Text) * 1000)) / 1000, "#0.0")
                    End If
                End If
                If CheckBoxStartup7.Checked Then
                    If TextBoxSecondLater7.Text = "" Then
                        ButtonRun7.BackColor = Color.Red
                        LabelWaiting7.Text = "Error"
                        LabelWaiting7.ForeColor = Color.Red
                        DialogMessage = "Second later 7 が未指定です。" & vbCrLf & vbCrLf & "    即時実行でも  0 （ゼロ）を指定してください。 "
                        DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
                        CheckBoxStartup7.Checked = False
                        WaitFlag7 = False
                    Else
                        LabelWaiting7.Text = Format((DelayStart + (Val(TextBoxSecondLater7.Text) * 1000)) / 1000, "#0.0")
                    End If
                End If
                If CheckBoxStartup8.Checked Then
                    If TextBoxSecondLater8.Text = "" Then
                        ButtonRun8.BackColor = Color.Red
                        LabelWaiting8.Text = "Error"
                        LabelWaiting8.ForeColor = Color.Red
                        DialogMessage = "Second later 8 が未指定です。" & vbCrLf & vbCrLf & "    即時実行でも  0 （ゼロ）を指定してください。 "
                        DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
                        CheckBoxStartup8.Checked = False
                        WaitFlag8 = False
                    Else
                        LabelWaiting8.Text = Format((DelayStart + (Val(TextBoxSecondLater8.Text) * 1000)) / 1000, "#0.0")
                    End If
                End If
                ' Slot 9 is the last one checked on each countdown step.
                If CheckBoxStartup9.Checked Then
                    If TextBoxSecondLater9.Text = "" Then
                        ButtonRun9.BackColor = Color.Red
                        LabelWaiting9.Text = "Error"
                        LabelWaiting9.ForeColor = Color.Red
                        DialogMessage = "Second later 9 が未指定です。" & vbCrLf & vbCrLf & "    即時実行でも  0 （ゼロ）を指定してください。 "
                        DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
                        CheckBoxStartup9.Checked = False
                        WaitFlag9 = False
                    Else
                        LabelWaiting9.Text = Format((DelayStart + (Val(TextBoxSecondLater9.Text) * 1000)) / 1000, "#0.0")
                    End If
                End If

                ' DelayStart moves by 100, so when the start value is a multiple of 200 the cancel
                ' button alternates between normal and yellow every step, giving a blink.
                If DelayStart Mod 200 = 0 Then
                    ButtonCancel.BackColor = Color.FromKnownColor(KnownColor.Control)
                Else
                    ButtonCancel.BackColor = Color.Yellow
                End If
                ' CancelFlag is set outside this method during DoEvents. Clearing every flag here
                ' means no slot fires and the wait loop is skipped entirely.
                If CancelFlag Then
                    WaitFlagAll = False
                    WaitFlag1 = False
                    WaitFlag2 = False
                    WaitFlag3 = False
                    WaitFlag4 = False
                    WaitFlag5 = False
                    WaitFlag6 = False
                    WaitFlag7 = False
                    WaitFlag8 = False
                    WaitFlag9 = False

                    Exit For
                End If

            Next

        End If

        ' Once the countdown is over or cancelled, the cancel button goes back to normal and is
        ' disabled, because the slot delays that follow cannot be cancelled.
        ButtonCancel.BackColor = Color.FromKnownColor(KnownColor.Control)
        ButtonCancel.Enabled = False

        ' Loops with DoEvents but no sleep until every queued slot has fired. SecondCount is not
        ' changed in this method, so the loop depends on it advancing elsewhere while messages are
        ' pumped.
        Do Until WaitFlagAll = False

            Application.DoEvents()

            If WaitFlag1 Then
                ' SecondCount is compared with the delay times 10 and shown as SecondCount * 100
                ' ms, so each unit counts as 0.1 s. For example, a delay of 2.5 fires once
                ' SecondCount passes 25, and a delay of 0 fires once it passes 0.
                If SecondCount > (Val(TextBoxSecondLater1.Text) * 10) Then
                    WaitFlag1 = False
                    LabelWaiting1.Hide()
                    ' The flag is cleared before the click so the slot fires only once.
                    ' PerformClick runs ButtonRun1's Click handler inside this loop.
                    ButtonRun1.PerformClick()
                Else
                    ' This shows the remaining time in seconds: a delay of 2.5 with SecondCount 10
                    ' shows (2500 - 1000) / 1000 = "1.5". As above, Val reads non-numeric text
                    ' as 0.
                    LabelWaiting1.Text = Format((Val(TextBoxSecondLater1.Text) * 1000 - (SecondCount * 100)) / 1000, "#0.0")
                End If
            End If

            ' Slots 2 to 9 use the same fire-or-update rule as slot 1, each against its own delay
            ' box.
            If WaitFlag2 Then
                If SecondCount > (Val(TextBoxSecondLater2.Text) * 10) Then
                    WaitFlag2 = False
                    LabelWaiting2.Hide()
                    ButtonRun2.PerformClick()
                Else
                    LabelWaiting2.Text = Format((Val(TextBoxSecondLater2.Text) * 1000 - (SecondCount * 100)) / 1000, "#0.0")
                End If
            End If

            If WaitFlag3 Then
                If SecondCount > (Val(TextBoxSecondLater3.Text) * 10) Then
                    WaitFlag3 = False
                    LabelWaiting3.Hide()
                    ButtonRun3.PerformClick()
                Else
                    LabelWaiting3.Text = Format((Val(TextBoxSecondLater3.Text) * 1000 - (SecondCount * 100)) / 1000, "#0.0")
                End If
            End If

            If WaitFlag4 Then
                If SecondCount > (Val(TextBoxSecondLater4.Text) * 10) Then
                    WaitFlag4 = False
                    LabelWaiting4.Hide()
                    ButtonRun4.PerformClick()
                Else
                    LabelWaiting4.Text = Format((Val(TextBoxSecondLater4.Text) * 1000 - (SecondCount * 100)) / 1000, "#0.0")
                End If
            End If

            If WaitFlag5 Then
                If SecondCount > (Val(TextBoxSecondLater5.Text) * 10) Then
                    WaitFlag5 = False
                    LabelWaiting5.Hide()
                    ButtonRun5.PerformClick()
                Else
                    LabelWaiting5.Text = Format((Val(TextBoxSecondLater5.Text) * 1000 - (SecondCount * 100)) / 1000, "#0.0")
                End If
            End If

            If WaitFlag6 Then
                If SecondCount > (Val(TextBoxSecondLater6.Text) * 10) Then
                    WaitFlag6 = False
                    LabelWaiting6.Hide()
                    ButtonRun6.PerformClick()
                Else
                    LabelWaiting6.Text = Format((Val(TextBoxSecondLater6.Text) * 1000 - (SecondCount * 100)) / 1000, "#0.0")
                End If
            End If

            If WaitFlag7 Then
                If SecondCount > (Val(TextBoxSecondLater7.Text) * 10) Then
                    WaitFlag7 = False
                    LabelWaiting7.Hide()
                    ButtonRun7.PerformClick()
                Else
                    LabelWaiting7.Text = Format((Val(TextBoxSecondLater7.Text) * 1000 - (SecondCount * 100)) / 1000, "#0.0")
                End If
            End If

            If WaitFlag8 Then
                If SecondCount > (Val(TextBoxSecondLater8.Text) * 10) Then
                    WaitFlag8 = False
                    LabelWaiting8.Hide()
                    ButtonRun8.PerformClick()
                Else
                    LabelWaiting8.Text = Format((Val(TextBoxSecondLater8.Text) * 1000 - (SecondCount * 100)) / 1000, "#0.0")
                End If
            End If

            ' Slot 9 is the last slot tested before the loop recomputes its exit condition.
            If WaitFlag9 Then
                If SecondCount > (Val(TextBoxSecondLater9.Text) * 10) Then
                    WaitFlag9 = False
                    LabelWaiting9.Hide()
                    ButtonRun9.PerformClick()
                Else
                    LabelWaiting9.Text = Format((Val(TextBoxSecondLater9.Text) * 1000 - (SecondCount * 100)) / 1000, "#0.0")
                End If
            End If

            ' Recomputed after each pass so the loop ends as soon as the last queued slot has
            ' fired.
            WaitFlagAll = WaitFlag1 Or WaitFlag2 Or WaitFlag3 Or WaitFlag4 Or WaitFlag5 Or WaitFlag6 Or WaitFlag7 Or WaitFlag8 Or WaitFlag9
        Loop

        ' Runs only after all slots have fired. It logs the Windows version and starts the
        ' system-information program only when the version differs from the stored one.
        If BuildCheckFlag Then
            ' GetCommandPromptVer is expected to fill WindowsVersionValue, which is read right
            ' after; "Acquisition failed." is the value treated as no result.
            Call GetCommandPromptVer(MyModuleName)  ''コマンドプロンプトでバージョン取得

            If WindowsVersionValue <> "Acquisition failed." Then
                Dim BuildnumberErrFlag As Boolean = False
                '' 前回値と異なれば、ビルド番号を取得
                If My.Settings("WindowsVersionValue") <> WindowsVersionValue AndAlso IO.File.Exists(SysInfoPathName & "\" & SysInfoFileName) Then
                    Try
                        ' The log goes to the user profile folder under a file name that includes
                        ' the computer name, so each machine writes its own file.
                        Dim TargetDirectory As String = Environment.GetEnvironmentVariable("UserProfile")
                        Dim TargetFileName As String = "WindowsBuildNumber " & ComputerName & ".dat"

                        Dim bnw As IO.StreamWriter
                        ' Append mode (True) adds a line per version change instead of
                        ' overwriting, and the text is written in Shift_JIS.
                        bnw = New IO.StreamWriter(TargetDirectory & "\" & TargetFileName, True, System.Text.Encoding.GetEncoding("Shift_JIS"))
                        ' Writes date, English three-letter weekday, time and version, in the
                        ' pattern "yyyy/MM/dd(ddd) HH:mm:ss version". The en-US culture keeps the
                        ' weekday in English whatever the system locale is.
                        bnw.WriteLine(Format(Now, "yyyy/MM/dd") & "(" & Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")) & ") " & Format(Now, "HH:mm:ss") & " " & WindowsVersionValue)
                        bnw.Close()
                    Catch ex As Exception
                        ' A failed write sets this flag, which skips saving the new version and
                        ' starting the program. The next pass then sees the same difference and
                        ' tries again.
                        BuildnumberErrFlag = True
                        DialogMessage = "モジュール名    " & MyModuleName & vbCrLf & "エラー行番号  494" & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & "ビルドナンバー の取得に失敗しました。" & vbCrLf & "    無視して処理を継続します。"
                        MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
                    End Try

                    ' This runs only when the log line was written.
                    If BuildnumberErrFlag = False Then
                        Try
                            If IO.File.Exists(SysInfoPathName & "\" & SysInfoFileName) Then
                                ' The new version is saved before the program is started. If
                                ' Process.Start then fails, the version still counts as handled
                                ' and is not logged again.
                                My.Settings("WindowsVersionValue") = WindowsVersionValue
                                My.Settings.Save()
                                ' Process.Start launches the program at the combined path; any
                                ' failure is shown and the pass carries on.
                                Call Process.Start(SysInfoPathName & "\" & SysInfoFileName)
                            End If
                        Catch ex As Exception
                            DialogMessage = "モジュール名    " & MyModuleName & vbCrLf & "エラー行番号  550" & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & "SystemInformation2.exe を実行出来ませんでした。" & vbCrLf & "    無視して処理を継続します。"
                            MsgBox(DialogMessage, MsgBoxStyle.Exclamation, DialogTitle)
                        End Try
                    End If

                End If
            End If
        End If

        ' Auto-close waits about three seconds, giving the user a chance to stop it by clearing
        ' AutoCloseFlag through another handler during DoEvents.
        If AutoCloseFlag Then
            CheckBoxAutoClose.BackColor = Color.SkyBlue

            Dim DelayMilliSeconds As Single = 3 * 1000
            Dim DelaySleepTime As Integer = 100
            Dim DelayStart As Integer = 0

            ' The loop runs for 0, 100, up to 3000 ms, which is 31 steps of about 100 ms, or
            ' roughly 3.1 seconds.
            For DelayStart = 0 To CType(DelayMilliSeconds, Integer) Step DelaySleepTime

                System.Threading.Thread.Sleep(DelaySleepTime)
                Application.DoEvents()

                ' At multiples of 200 the button is normal and in between it is sky blue, so
                ' ButtonClose blinks every 100 ms.
                If DelayStart Mod 200 = 0 Then
                    ButtonClose.BackColor = Color.FromKnownColor(KnownColor.Control)
                Else
                    ButtonClose.BackColor = Color.SkyBlue
                End If

                ' Refresh repaints the form straight away so the blink shows even while the thread
                ' sleeps.
                Me.Refresh()

                ' If the flag was cleared during the wait, the close button is left sky blue and
                ' the method returns without closing.
                If AutoCloseFlag = False Then
                    ButtonClose.BackColor = Color.SkyBlue
                    Exit Sub
                End If
            Next

            ' Reached only if AutoCloseFlag stayed true for the whole wait; ButtonClose's Click
            ' handler then does the closing.
            Call ButtonClose.PerformClick()

        End If

    End Sub

End Class
