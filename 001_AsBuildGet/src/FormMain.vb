' Gathers one machine's identity into a single form and can save a picture of that form. Load
' restores the form's position and size from My.Settings and offers to move a badly placed form to
' 300,300. It then fills the name, workgroup, OS, build, CPU and memory fields through helper
' routines, and ends by clicking the IP button to run the address lookup. The handlers share
' module-level values such as ComputerName, IpAddress, FileOutFlag and AutoCloseFlag. When
' AutoCloseFlag is set, the lookup closes the form as soon as it finishes.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading

Public Class FormMain
    Private ThisFormName As String = ""
    ''' <summary>
    ''' The form snaps to one of these two widths. Their midpoint, (364 + 540) / 2 = 452, is the
    ''' threshold: a width under 452 counts as narrow, and the title then drops the clock.
    ''' </summary>
    Private Const WidthNarrow As Integer = 364
    Private Const WidthWide As Integer = 540
    ''' <summary>
    ''' Set during Load once the build reads as 22000 or higher, then passed to ProcessorModel and
    ''' MemorySize.
    ''' </summary>
    Private CpuMemoryCheckFlag As Boolean = False

    Private Sub ButtonGetIpAddress_Click(sender As Object, e As EventArgs) Handles ButtonGetIpAddress.Click
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod().Name

        ' After another name is entered in TextBoxComputerName, ComputerName no longer matches the
        ' DNS host name case-insensitively, so a placeholder is shown instead of the local name.
        If UCase(DnsGetHostName) = UCase(ComputerName) Then
            TextBoxDnsGetHostName.Text = DnsGetHostName
        Else
            TextBoxDnsGetHostName.Text = "(Unspecified)"
        End If

        ButtonClose.Select()

        TextBoxIpHostInfo.BackColor = Color.LemonChiffon
        TextBoxIpAddress.BackColor = Color.LemonChiffon
        TextBoxIpHostInfo.Text = "問い合わせ中です．．．"
        TextBoxIpAddress.Text = "問い合わせ中です．．．"
        ' The button stays disabled after the lookup, and only the Leave handler below enables it
        ' again. Refresh paints the waiting text and colours before the DNS calls block the
        ' thread.
        ButtonGetIpAddress.Enabled = False
        Me.Refresh()

        Dim FileOut_HostName As String = ""

        IpAddress = ""
        Try
            For Each IpAddress_wk As IPAddress In Dns.GetHostAddresses(ComputerName)
                If IpAddress_wk.ToString <> "" And IpAddress_wk.ToString <> "::1" Then
                    IpAddress = IpAddress & IpAddress_wk.ToString & vbCrLf
                End If
            Next
        Catch ex As Exception
        End Try

        If IpAddress = "" Then
            IpAddress = "Understood."
            TextBoxIpHostInfo.Text = ""
        End If
        TextBoxIpAddress.Text = IpAddress
        TextBoxIpHostInfo.BackColor = Color.FromKnownColor(KnownColor.Control)
        TextBoxIpAddress.BackColor = Color.FromKnownColor(KnownColor.Control)

        Try
            Dim ipAddrFound As IPAddress
            ' The info box ends up with the reverse name of the last address. A lookup failure
            ' clears it and leaves the addresses, or "Understood.", shown above.
            For Each ipAddrFound In Dns.GetHostEntry(ComputerName).AddressList
                ' Each address costs two reverse lookups: one for the console and one for the box.
                Console.WriteLine(Dns.GetHostEntry(ipAddrFound).HostName)
                TextBoxIpHostInfo.Text = Dns.GetHostEntry(ipAddrFound).HostName
                FileOut_HostName = TextBoxIpHostInfo.Text
            Next
        Catch ex As Exception
            TextBoxIpHostInfo.Text = ""
        End Try

        Me.Refresh()

        ' False in the StreamWriter call overwrites the desktop CSV each time, in Shift_JIS.
        ' IpAddress keeps its CRLFs, so a record with two addresses spans two lines and ends with
        ' a blank line.
        If FileOutFlag = True Then
            Dim folderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            Dim writer As StreamWriter
            writer = New StreamWriter(folderPath & "\" & ProgramTitle & ".csv", False, Encoding.GetEncoding("Shift_JIS"))
            writer.WriteLine(DnsGetHostName & "," & FileOut_HostName & "," & IpAddress)
            writer.Close()
            writer.Dispose()
        End If

        ButtonClose.Select()
        ' Because Load reaches this handler through PerformClick, an auto-close run ends right
        ' after its first lookup.
        If AutoCloseFlag = True Then
            ButtonClose.PerformClick()
        End If

    End Sub

    Private Sub FormMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ThisFormName = Me.Name
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod().Name

        ' Initialize runs before anything below reads the shared values or the settings.
        Initialize(CallModule)

        ' Each settings key is the form's Name plus a suffix such as _Left. The restored width
        ' decides whether the title carries the current time.
        Me.Left = My.Settings(Me.Name & "_Left")
        Me.Top = My.Settings(Me.Name & "_Top")
        Me.Width = My.Settings.Item(Me.Name & "_Width")
        If Me.Width < (WidthNarrow + WidthWide) / 2 Then
            Me.Text = DialogTitle
        Else
            Me.Text = DialogTitle & "  " & Now
        End If
        Me.Height = My.Settings.Item(Me.Name & "_Height")

        ' Only a True setting is copied, so a False one leaves the checkbox as designed.
        If My.Settings.Item("OmitShadow") Then
            CheckBoxOmitShadow.Checked = My.Settings.Item("OmitShadow")
        End If

        Dim WorstX As Integer = 0

        'すべてのディスプレイを列挙する
        DialogMessage = ""
        For Each s As Screen In Screen.AllScreens
            DialogMessage = DialogMessage & "デバイス名  :  " & s.DeviceName & vbCrLf &
                                            "        X , Y  :  " & s.Bounds.X & " , " & s.Bounds.Y & vbCrLf &
                                            " 高さ x 幅  :  " & s.Bounds.Height & " x " & s.Bounds.Width & vbCrLf & vbCrLf
            ' WorstX becomes the smallest left edge among all screens, capped at 0. A monitor
            ' placed left of the primary therefore makes it negative.
            If s.Bounds.X < WorstX Then WorstX = s.Bounds.X
        Next
        DialogMessage = DialogMessage & "    x Limit  :  " & WorstX

        ' A Left at or beyond WorstX, or a Top at or above 0, triggers the prompt, and No is the
        ' default button. On a single screen at 0,0, a form at Left 0 is already asked about.
        If Me.Left <= WorstX Or Me.Top <= 0 Then
            DialogMessage = "フォームの表示位置は次のとおりです。" & vbCrLf & vbCrLf &
                             "    FoemMain.Left,Top = " & Me.Left & "," & Me.Top & vbCrLf & vbCrLf &
                             "     はい(Y)" & vbTab & " 300,300 にします。" & vbCrLf &
                             "  いいえ(N)" & vbTab & " このまま続行します。"
            DialogAnswer = MsgBox(DialogMessage, vbYesNo Or vbInformation Or vbDefaultButton2, DialogTitle)
            If DialogAnswer = vbYes Then
                Me.Left = 300
                Me.Top = 300
            End If
        End If

        GetWorkgroup(CallModule)
        LabelWorkgroupMessage.Text = WorkGroupMessage

        TextBoxDnsGetHostName.Text = DnsGetHostName
        TextBoxComputerName.Text = RealComputerName

        Dim AddressWidth As Integer
        ' AddressWidth comes from WMI for CPU0. Str(64) yields " 64", so the OS box reads like
        ' "... 64bit".
        Dim CPUworked As New Management.ManagementObject("Win32_Processor.DeviceID='CPU0'")
        AddressWidth = Convert.ToInt32(CPUworked.Item("AddressWidth"))
        CPUworked.Dispose()

        GetVersionEx(CallModule)

        TextBoxOsName.Text = GetWindowsname & Str(AddressWidth) & "bit"

        GetCommandPromptVer(CallModule)
        TextBoxWindowsVersion.Text = WindowsVersionValue

        ' The "Acquisition failed." sentinel skips all build parsing. For text such as
        ' "10.0.22631.xxx", Mid from position 6 gives "22631", because "10.0." is five characters.
        If WindowsVersionValue <> "Acquisition failed." Then
            ' The build is read as five characters starting at position 6. Builds of 22000 or more
            ' whose OS name does not start with "Windows 11" are relabelled, and CPU and memory
            ' checks are turned on.
            If 22000 <= Mid(TextBoxWindowsVersion.Text, 6, 5) And Strings.Left(TextBoxOsName.Text, 10) <> "Windows 11" Then
                TextBoxOsName.Text = "Windows 10 higher" & Str(AddressWidth) & "bit"
                CpuMemoryCheckFlag = True
            End If


            ' Only the listed builds get a release label, so 22631 gets none. The two builds of
            ' 22000 and above also set the check flag.
            Select Case Mid(TextBoxWindowsVersion.Text, 6, 5)
                Case "22621"
                    TextBoxWindowsVersion.Text = TextBoxWindowsVersion.Text & " (22H2)"
                    CpuMemoryCheckFlag = True
                Case "22000"
                    TextBoxWindowsVersion.Text = TextBoxWindowsVersion.Text & " (21H2)"
                    CpuMemoryCheckFlag = True
                Case "19045"
                    TextBoxWindowsVersion.Text = TextBoxWindowsVersion.Text & " (22H2)"
                Case "19044"
                    TextBoxWindowsVersion.Text = TextBoxWindowsVersion.Text & " (21H2)"
                Case "19043"
                    TextBoxWindowsVersion.Text = TextBoxWindowsVersion.Text & " (21H1)"
                Case "19042"
                    TextBoxWindowsVersion.Text = TextBoxWindowsVersion.Text & " (20H2)"
            End Select

            ' A version that differs from the stored one, including the first run, is shown in
            ' blue and saved. The blue therefore marks the first launch after a change.
            If My.Settings.Item("WindowsVersionValue") <> WindowsVersionValue Then
                TextBoxWindowsVersion.ForeColor = Color.Blue
                My.Settings.Item("WindowsVersionValue") = WindowsVersionValue
                My.Settings.Save()
            End If

        End If

        ProcessorModel(CallModule, CpuMemoryCheckFlag)
        MemorySize(CallModule, CpuMemoryCheckFlag)
        ' Both helpers receive the flag, and their CpuText and MemoryText are joined into one
        ' label.
        LabelCpuMemory.Text = CpuText & MemoryText

        ' Runs the same lookup path a user click would.
        ButtonGetIpAddress.PerformClick()

    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod().Name

        Me.Close()
    End Sub

    Private Sub TextBoxComputerName_Leave(sender As Object, e As EventArgs) Handles TextBoxComputerName.Leave
        ' While auto-close is active, leaving the box changes nothing. Otherwise a non-empty name
        ' becomes the next ComputerName, old results are cleared, and the lookup button is enabled
        ' and focused.
        If AutoCloseFlag Then Exit Sub

        TextBoxIpAddress.Text = ""
        If TextBoxComputerName.Text = "" Then
            ButtonGetIpAddress.Enabled = False
        Else
            TextBoxDnsGetHostName.Text = ""
            TextBoxIpHostInfo.Text = ""
            ButtonGetIpAddress.Enabled = True
            ComputerName = TextBoxComputerName.Text
            ButtonGetIpAddress.Select()
        End If
    End Sub


    Private Sub FormMain_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod().Name

        ' Snaps to the nearer width: 450 becomes 364, and 460 becomes 540. WinForms also raises
        ' ResizeEnd after a move, so position is saved here too.
        If Me.Width < (WidthNarrow + WidthWide) / 2 Then
            Me.Width = WidthNarrow
            Me.Text = DialogTitle
        Else
            Me.Width = WidthWide
            Me.Text = DialogTitle & "  " & Now
        End If

        My.Settings.Item(Me.Name & "_Left") = Me.Left
        My.Settings.Item(Me.Name & "_Top") = Me.Top
        My.Settings.Item(Me.Name & "_Width") = Me.Width
        My.Settings.Item(Me.Name & "_Height") = Me.Height
        My.Settings.Item("OmitShadow") = CheckBoxOmitShadow.Checked
        My.Settings.Save()

    End Sub

    Private Sub PictureBoxCamera_Click(sender As Object, e As EventArgs) Handles PictureBoxCamera.Click
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod().Name

        ImageSave(CallModule)

    End Sub

    ''' <summary>
    ''' Camera, shadow and checkbox are hidden and repainted first, so the screen grab leaves them
    ''' out.
    ''' </summary>
    Private Sub ImageSave(ByVal CallModule As String)
        ButtonClose.Select()

        PictureBoxCamera.Visible = False
        PictureBoxShadow.Visible = False
        CheckBoxOmitShadow.Visible = False
        Me.Refresh()

        Const ShadowOffSet As Integer = 7
        Dim ShadowOffSet_X As Integer = 0

        ' With the box checked, 7 px are trimmed from the left, right and bottom. A 540x300 form
        ' at 100,100 is captured from 107,100 at 526x293.
        If CheckBoxOmitShadow.Checked = True Then
            ShadowOffSet_X = ShadowOffSet
        End If

        Dim Rect_X As Integer = Me.Left + ShadowOffSet_X
        Dim Rect_Y As Integer = Me.Top
        Dim Width As Integer = Me.Width - ShadowOffSet_X - ShadowOffSet_X
        Dim Height As Integer = Me.Height - ShadowOffSet_X

        Dim outputFolder As String =
            Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' The name joins title, computer, user, date and time with spaces. Now is read twice, so
        ' date and time come from separate reads.
        Dim outputFile As String = ProgramTitle & " " &
            ComputerName & " " & UserName & " " &
            Format(Now(), "yyyyMMdd") & " " &
            Format(Now(), "HHmmss") & ".png"
        Dim img As New Bitmap(Width, Height)

        Dim g As Graphics = Graphics.FromImage(img)

        ' Keep the form above other windows while CopyFromScreen grabs this form.
        Me.TopMost = True

        ' CopyFromScreen copies whatever pixels are on screen in that rectangle, not the form's
        ' own rendering.
        g.CopyFromScreen(New Point(Rect_X, Rect_Y), New Point(0, 0), img.Size)
        g.Dispose()
        Me.TopMost = False

        ' The same bitmap goes both to the clipboard and to a PNG on the desktop.
        Clipboard.SetImage(img)
        ' The captured bitmap itself is saved, through a file stream, which takes a "\" path here.
        Using outputStream As IO.FileStream = IO.File.Create(outputFolder & "\" & outputFile)
            img.Save(outputStream, System.Drawing.Imaging.ImageFormat.Png)
        End Using

        PictureBoxCamera.Visible = True
        PictureBoxShadow.Visible = CheckBoxOmitShadow.Checked
        CheckBoxOmitShadow.Visible = True
        ' The camera flashes lime for 200 ms as feedback, and Sleep holds the UI thread during the
        ' flash.
        PictureBoxCamera.BackColor = Color.Lime
        Me.Refresh()
        System.Threading.Thread.Sleep(200)

        PictureBoxCamera.BackColor = SystemColors.Control

    End Sub

    Private Sub CheckBoxOmitShadow_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxOmitShadow.CheckedChanged
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod().Name

        ' Unlike geometry, which is saved only at ResizeEnd, the shadow choice is saved as soon as
        ' it changes.
        PictureBoxShadow.Visible = CheckBoxOmitShadow.Checked
        My.Settings.Item("OmitShadow") = CheckBoxOmitShadow.Checked
        My.Settings.Save()

    End Sub
End Class
