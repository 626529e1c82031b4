<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.TextBoxIpAddress = New System.Windows.Forms.TextBox()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.TextBoxDnsGetHostName = New System.Windows.Forms.TextBox()
        Me.LabelIpAddress = New System.Windows.Forms.Label()
        Me.LabelDnsGetHostName = New System.Windows.Forms.Label()
        Me.ButtonGetIpAddress = New System.Windows.Forms.Button()
        Me.PictureBoxSizeChange = New System.Windows.Forms.PictureBox()
        Me.LabelComputerName = New System.Windows.Forms.Label()
        Me.TextBoxComputerName = New System.Windows.Forms.TextBox()
        Me.LabelIpHostInfo = New System.Windows.Forms.Label()
        Me.TextBoxIpHostInfo = New System.Windows.Forms.TextBox()
        Me.LabelWorkgroupMessage = New System.Windows.Forms.Label()
        Me.LabelOsName = New System.Windows.Forms.Label()
        Me.TextBoxOsName = New System.Windows.Forms.TextBox()
        Me.PictureBoxCamera = New System.Windows.Forms.PictureBox()
        Me.CheckBoxOmitShadow = New System.Windows.Forms.CheckBox()
        Me.PictureBoxShadow = New System.Windows.Forms.PictureBox()
        Me.LabelWindowsVersion = New System.Windows.Forms.Label()
        Me.TextBoxWindowsVersion = New System.Windows.Forms.TextBox()
        Me.LabelCpuMemory = New System.Windows.Forms.Label()
        CType(Me.PictureBoxSizeChange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCamera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxShadow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxIpAddress
        '
        Me.TextBoxIpAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxIpAddress.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxIpAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxIpAddress.Location = New System.Drawing.Point(120, 278)
        Me.TextBoxIpAddress.Multiline = True
        Me.TextBoxIpAddress.Name = "TextBoxIpAddress"
        Me.TextBoxIpAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxIpAddress.Size = New System.Drawing.Size(215, 105)
        Me.TextBoxIpAddress.TabIndex = 3
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(452, 389)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(60, 30)
        Me.ButtonClose.TabIndex = 2
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = False
        '
        'TextBoxDnsGetHostName
        '
        Me.TextBoxDnsGetHostName.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxDnsGetHostName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxDnsGetHostName.Location = New System.Drawing.Point(121, 228)
        Me.TextBoxDnsGetHostName.Name = "TextBoxDnsGetHostName"
        Me.TextBoxDnsGetHostName.Size = New System.Drawing.Size(214, 19)
        Me.TextBoxDnsGetHostName.TabIndex = 0
        '
        'LabelIpAddress
        '
        Me.LabelIpAddress.AutoSize = True
        Me.LabelIpAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelIpAddress.Location = New System.Drawing.Point(47, 281)
        Me.LabelIpAddress.Name = "LabelIpAddress"
        Me.LabelIpAddress.Size = New System.Drawing.Size(65, 12)
        Me.LabelIpAddress.TabIndex = 5
        Me.LabelIpAddress.Text = "IP Address"
        '
        'LabelDnsGetHostName
        '
        Me.LabelDnsGetHostName.AutoSize = True
        Me.LabelDnsGetHostName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelDnsGetHostName.Location = New System.Drawing.Point(17, 231)
        Me.LabelDnsGetHostName.Name = "LabelDnsGetHostName"
        Me.LabelDnsGetHostName.Size = New System.Drawing.Size(95, 12)
        Me.LabelDnsGetHostName.TabIndex = 4
        Me.LabelDnsGetHostName.Text = "Dns.GetHostName"
        '
        'ButtonGetIpAddress
        '
        Me.ButtonGetIpAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonGetIpAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonGetIpAddress.Location = New System.Drawing.Point(120, 389)
        Me.ButtonGetIpAddress.Name = "ButtonGetIpAddress"
        Me.ButtonGetIpAddress.Size = New System.Drawing.Size(99, 30)
        Me.ButtonGetIpAddress.TabIndex = 1
        Me.ButtonGetIpAddress.Text = "get IP Address"
        Me.ButtonGetIpAddress.UseVisualStyleBackColor = True
        '
        'PictureBoxSizeChange
        '
        Me.PictureBoxSizeChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxSizeChange.Image = CType(resources.GetObject("PictureBoxSizeChange.Image"), System.Drawing.Image)
        Me.PictureBoxSizeChange.Location = New System.Drawing.Point(510, 417)
        Me.PictureBoxSizeChange.Name = "PictureBoxSizeChange"
        Me.PictureBoxSizeChange.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSizeChange.TabIndex = 10
        Me.PictureBoxSizeChange.TabStop = False
        '
        'LabelComputerName
        '
        Me.LabelComputerName.AutoSize = True
        Me.LabelComputerName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelComputerName.Location = New System.Drawing.Point(36, 206)
        Me.LabelComputerName.Name = "LabelComputerName"
        Me.LabelComputerName.Size = New System.Drawing.Size(77, 12)
        Me.LabelComputerName.TabIndex = 12
        Me.LabelComputerName.Text = "ComputerName"
        '
        'TextBoxComputerName
        '
        Me.TextBoxComputerName.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxComputerName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxComputerName.Location = New System.Drawing.Point(121, 203)
        Me.TextBoxComputerName.Name = "TextBoxComputerName"
        Me.TextBoxComputerName.Size = New System.Drawing.Size(214, 19)
        Me.TextBoxComputerName.TabIndex = 11
        '
        'LabelIpHostInfo
        '
        Me.LabelIpHostInfo.AutoSize = True
        Me.LabelIpHostInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelIpHostInfo.Location = New System.Drawing.Point(30, 256)
        Me.LabelIpHostInfo.Name = "LabelIpHostInfo"
        Me.LabelIpHostInfo.Size = New System.Drawing.Size(83, 12)
        Me.LabelIpHostInfo.TabIndex = 14
        Me.LabelIpHostInfo.Text = "IP Host Info."
        '
        'TextBoxIpHostInfo
        '
        Me.TextBoxIpHostInfo.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxIpHostInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxIpHostInfo.Location = New System.Drawing.Point(121, 253)
        Me.TextBoxIpHostInfo.Name = "TextBoxIpHostInfo"
        Me.TextBoxIpHostInfo.Size = New System.Drawing.Size(214, 19)
        Me.TextBoxIpHostInfo.TabIndex = 13
        '
        'LabelWorkgroupMessage
        '
        Me.LabelWorkgroupMessage.AutoSize = True
        Me.LabelWorkgroupMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelWorkgroupMessage.Location = New System.Drawing.Point(12, 12)
        Me.LabelWorkgroupMessage.Name = "LabelWorkgroupMessage"
        Me.LabelWorkgroupMessage.Size = New System.Drawing.Size(101, 12)
        Me.LabelWorkgroupMessage.TabIndex = 15
        Me.LabelWorkgroupMessage.Text = "WorkgroupMessage"
        '
        'LabelOsName
        '
        Me.LabelOsName.AutoSize = True
        Me.LabelOsName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelOsName.Location = New System.Drawing.Point(13, 156)
        Me.LabelOsName.Name = "LabelOsName"
        Me.LabelOsName.Size = New System.Drawing.Size(101, 12)
        Me.LabelOsName.TabIndex = 17
        Me.LabelOsName.Text = "Operating System"
        '
        'TextBoxOsName
        '
        Me.TextBoxOsName.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxOsName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxOsName.Location = New System.Drawing.Point(120, 153)
        Me.TextBoxOsName.Name = "TextBoxOsName"
        Me.TextBoxOsName.ReadOnly = True
        Me.TextBoxOsName.Size = New System.Drawing.Size(215, 19)
        Me.TextBoxOsName.TabIndex = 16
        '
        'PictureBoxCamera
        '
        Me.PictureBoxCamera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxCamera.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxCamera.Image = CType(resources.GetObject("PictureBoxCamera.Image"), System.Drawing.Image)
        Me.PictureBoxCamera.Location = New System.Drawing.Point(10, 384)
        Me.PictureBoxCamera.Name = "PictureBoxCamera"
        Me.PictureBoxCamera.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxCamera.TabIndex = 71
        Me.PictureBoxCamera.TabStop = False
        '
        'CheckBoxOmitShadow
        '
        Me.CheckBoxOmitShadow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxOmitShadow.Location = New System.Drawing.Point(48, 386)
        Me.CheckBoxOmitShadow.Name = "CheckBoxOmitShadow"
        Me.CheckBoxOmitShadow.Size = New System.Drawing.Size(66, 33)
        Me.CheckBoxOmitShadow.TabIndex = 72
        Me.CheckBoxOmitShadow.Text = "Omit shadow"
        Me.CheckBoxOmitShadow.UseVisualStyleBackColor = True
        '
        'PictureBoxShadow
        '
        Me.PictureBoxShadow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxShadow.BackColor = System.Drawing.Color.Gray
        Me.PictureBoxShadow.Location = New System.Drawing.Point(12, 387)
        Me.PictureBoxShadow.Name = "PictureBoxShadow"
        Me.PictureBoxShadow.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxShadow.TabIndex = 73
        Me.PictureBoxShadow.TabStop = False
        Me.PictureBoxShadow.Visible = False
        '
        'LabelWindowsVersion
        '
        Me.LabelWindowsVersion.AutoSize = True
        Me.LabelWindowsVersion.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelWindowsVersion.Location = New System.Drawing.Point(17, 181)
        Me.LabelWindowsVersion.Name = "LabelWindowsVersion"
        Me.LabelWindowsVersion.Size = New System.Drawing.Size(95, 12)
        Me.LabelWindowsVersion.TabIndex = 74
        Me.LabelWindowsVersion.Text = "Version , Build"
        '
        'TextBoxWindowsVersion
        '
        Me.TextBoxWindowsVersion.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxWindowsVersion.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxWindowsVersion.Location = New System.Drawing.Point(120, 178)
        Me.TextBoxWindowsVersion.Name = "TextBoxWindowsVersion"
        Me.TextBoxWindowsVersion.Size = New System.Drawing.Size(215, 19)
        Me.TextBoxWindowsVersion.TabIndex = 75
        '
        'LabelCpuMemory
        '
        Me.LabelCpuMemory.AutoSize = True
        Me.LabelCpuMemory.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelCpuMemory.Location = New System.Drawing.Point(350, 13)
        Me.LabelCpuMemory.Name = "LabelCpuMemory"
        Me.LabelCpuMemory.Size = New System.Drawing.Size(59, 12)
        Me.LabelCpuMemory.TabIndex = 76
        Me.LabelCpuMemory.Text = "CpuMemory"
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 431)
        Me.Controls.Add(Me.LabelCpuMemory)
        Me.Controls.Add(Me.TextBoxWindowsVersion)
        Me.Controls.Add(Me.LabelWindowsVersion)
        Me.Controls.Add(Me.CheckBoxOmitShadow)
        Me.Controls.Add(Me.PictureBoxCamera)
        Me.Controls.Add(Me.LabelOsName)
        Me.Controls.Add(Me.TextBoxOsName)
        Me.Controls.Add(Me.LabelWorkgroupMessage)
        Me.Controls.Add(Me.LabelIpHostInfo)
        Me.Controls.Add(Me.TextBoxIpHostInfo)
        Me.Controls.Add(Me.LabelComputerName)
        Me.Controls.Add(Me.TextBoxComputerName)
        Me.Controls.Add(Me.PictureBoxSizeChange)
        Me.Controls.Add(Me.ButtonGetIpAddress)
        Me.Controls.Add(Me.LabelDnsGetHostName)
        Me.Controls.Add(Me.LabelIpAddress)
        Me.Controls.Add(Me.TextBoxDnsGetHostName)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.TextBoxIpAddress)
        Me.Controls.Add(Me.PictureBoxShadow)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(540, 470)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(540, 405)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "AsBuildGet  Ver x.xx"
        CType(Me.PictureBoxSizeChange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCamera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxShadow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBoxIpAddress As TextBox
    Friend WithEvents ButtonClose As Button
    Friend WithEvents TextBoxDnsGetHostName As TextBox
    Friend WithEvents LabelIpAddress As Label
    Friend WithEvents LabelDnsGetHostName As Label
    Friend WithEvents ButtonGetIpAddress As Button
    Friend WithEvents PictureBoxSizeChange As PictureBox
    Friend WithEvents LabelComputerName As Label
    Friend WithEvents TextBoxComputerName As TextBox
    Friend WithEvents LabelIpHostInfo As Label
    Friend WithEvents TextBoxIpHostInfo As TextBox
    Friend WithEvents LabelWorkgroupMessage As Label
    Friend WithEvents LabelOsName As Label
    Friend WithEvents TextBoxOsName As TextBox
    Friend WithEvents PictureBoxCamera As PictureBox
    Friend WithEvents CheckBoxOmitShadow As CheckBox
    Friend WithEvents PictureBoxShadow As PictureBox
    Friend WithEvents LabelWindowsVersion As Label
    Friend WithEvents TextBoxWindowsVersion As TextBox
    Friend WithEvents LabelCpuMemory As Label
End Class
