Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ButtonSetting = New System.Windows.Forms.Button()
        Me.CheckBoxStartup1 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPathName1 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileName1 = New System.Windows.Forms.TextBox()
        Me.TextBoxOption1 = New System.Windows.Forms.TextBox()
        Me.TextBoxLastDateTime1 = New System.Windows.Forms.TextBox()
        Me.LabelWaiting1 = New System.Windows.Forms.Label()
        Me.ButtonRun1 = New System.Windows.Forms.Button()
        Me.LabelWaiting2 = New System.Windows.Forms.Label()
        Me.TextBoxLastDateTime2 = New System.Windows.Forms.TextBox()
        Me.TextBoxOption2 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileName2 = New System.Windows.Forms.TextBox()
        Me.TextBoxPathName2 = New System.Windows.Forms.TextBox()
        Me.CheckBoxStartup2 = New System.Windows.Forms.CheckBox()
        Me.ButtonRun2 = New System.Windows.Forms.Button()
        Me.ButtonRun3 = New System.Windows.Forms.Button()
        Me.LabelWaiting3 = New System.Windows.Forms.Label()
        Me.TextBoxLastDateTime3 = New System.Windows.Forms.TextBox()
        Me.TextBoxOption3 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileName3 = New System.Windows.Forms.TextBox()
        Me.TextBoxPathName3 = New System.Windows.Forms.TextBox()
        Me.CheckBoxStartup3 = New System.Windows.Forms.CheckBox()
        Me.ButtonRun4 = New System.Windows.Forms.Button()
        Me.LabelWaiting4 = New System.Windows.Forms.Label()
        Me.TextBoxLastDateTime4 = New System.Windows.Forms.TextBox()
        Me.TextBoxOption4 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileName4 = New System.Windows.Forms.TextBox()
        Me.TextBoxPathName4 = New System.Windows.Forms.TextBox()
        Me.CheckBoxStartup4 = New System.Windows.Forms.CheckBox()
        Me.ButtonRun5 = New System.Windows.Forms.Button()
        Me.LabelWaiting5 = New System.Windows.Forms.Label()
        Me.TextBoxLastDateTime5 = New System.Windows.Forms.TextBox()
        Me.TextBoxOption5 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileName5 = New System.Windows.Forms.TextBox()
        Me.TextBoxPathName5 = New System.Windows.Forms.TextBox()
        Me.CheckBoxStartup5 = New System.Windows.Forms.CheckBox()
        Me.ButtonRun6 = New System.Windows.Forms.Button()
        Me.LabelWaiting6 = New System.Windows.Forms.Label()
        Me.TextBoxLastDateTime6 = New System.Windows.Forms.TextBox()
        Me.TextBoxOption6 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileName6 = New System.Windows.Forms.TextBox()
        Me.TextBoxPathName6 = New System.Windows.Forms.TextBox()
        Me.CheckBoxStartup6 = New System.Windows.Forms.CheckBox()
        Me.PictureBoxSizeChange = New System.Windows.Forms.PictureBox()
        Me.LabelBangou6 = New System.Windows.Forms.Label()
        Me.LabelBangou5 = New System.Windows.Forms.Label()
        Me.LabelBangou4 = New System.Windows.Forms.Label()
        Me.LabelBangou3 = New System.Windows.Forms.Label()
        Me.LabelBangou2 = New System.Windows.Forms.Label()
        Me.LabelBangou1 = New System.Windows.Forms.Label()
        Me.CheckBoxOnlyOnce1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOnlyOnce2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOnlyOnce3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOnlyOnce4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOnlyOnce5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOnlyOnce6 = New System.Windows.Forms.CheckBox()
        Me.TextBoxSecondLater1 = New System.Windows.Forms.TextBox()
        Me.LabelSecondLater = New System.Windows.Forms.Label()
        Me.TextBoxSecondLater2 = New System.Windows.Forms.TextBox()
        Me.TextBoxSecondLater4 = New System.Windows.Forms.TextBox()
        Me.TextBoxSecondLater5 = New System.Windows.Forms.TextBox()
        Me.TextBoxSecondLater6 = New System.Windows.Forms.TextBox()
        Me.TextBoxSecondLater3 = New System.Windows.Forms.TextBox()
        Me.TimerStartDelay = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDelayCount = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBoxAutoClose = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTopMost = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStartDelay = New System.Windows.Forms.CheckBox()
        Me.TextBoxStartDelay = New System.Windows.Forms.TextBox()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.LabelSec = New System.Windows.Forms.Label()
        Me.CheckBoxMinimized1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMinimized2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMinimized3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMinimized4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMinimized5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMinimized6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBuildCheck = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMinimized9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMinimized8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMinimized7 = New System.Windows.Forms.CheckBox()
        Me.LabelLastDateTime = New System.Windows.Forms.Label()
        Me.LabelOption = New System.Windows.Forms.Label()
        Me.LabelFilename = New System.Windows.Forms.Label()
        Me.LabelPathName = New System.Windows.Forms.Label()
        Me.TextBoxSecondLater9 = New System.Windows.Forms.TextBox()
        Me.TextBoxSecondLater8 = New System.Windows.Forms.TextBox()
        Me.TextBoxSecondLater7 = New System.Windows.Forms.TextBox()
        Me.CheckBoxOnlyOnce9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOnlyOnce8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOnlyOnce7 = New System.Windows.Forms.CheckBox()
        Me.LabelBangou7 = New System.Windows.Forms.Label()
        Me.LabelBangou8 = New System.Windows.Forms.Label()
        Me.LabelBangou9 = New System.Windows.Forms.Label()
        Me.ButtonRun9 = New System.Windows.Forms.Button()
        Me.LabelWaiting9 = New System.Windows.Forms.Label()
        Me.TextBoxLastDateTime9 = New System.Windows.Forms.TextBox()
        Me.TextBoxOption9 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileName9 = New System.Windows.Forms.TextBox()
        Me.TextBoxPathName9 = New System.Windows.Forms.TextBox()
        Me.CheckBoxStartup9 = New System.Windows.Forms.CheckBox()
        Me.ButtonRun8 = New System.Windows.Forms.Button()
        Me.LabelWaiting8 = New System.Windows.Forms.Label()
        Me.TextBoxLastDateTime8 = New System.Windows.Forms.TextBox()
        Me.TextBoxOption8 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileName8 = New System.Windows.Forms.TextBox()
        Me.TextBoxPathName8 = New System.Windows.Forms.TextBox()
        Me.CheckBoxStartup8 = New System.Windows.Forms.CheckBox()
        Me.ButtonRun7 = New System.Windows.Forms.Button()
        Me.LabelWaiting7 = New System.Windows.Forms.Label()
        Me.TextBoxLastDateTime7 = New System.Windows.Forms.TextBox()
        Me.TextBoxOption7 = New System.Windows.Forms.TextBox()
        Me.TextBoxFileName7 = New System.Windows.Forms.TextBox()
        Me.TextBoxPathName7 = New System.Windows.Forms.TextBox()
        Me.CheckBoxStartup7 = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBoxSizeChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(865, 519)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(60, 30)
        Me.ButtonClose.TabIndex = 0
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = False
        '
        'ButtonSetting
        '
        Me.ButtonSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonSetting.Location = New System.Drawing.Point(865, 483)
        Me.ButtonSetting.Name = "ButtonSetting"
        Me.ButtonSetting.Size = New System.Drawing.Size(60, 30)
        Me.ButtonSetting.TabIndex = 2
        Me.ButtonSetting.Text = "Setting"
        Me.ButtonSetting.UseVisualStyleBackColor = True
        '
        'CheckBoxStartup1
        '
        Me.CheckBoxStartup1.AutoSize = True
        Me.CheckBoxStartup1.Enabled = False
        Me.CheckBoxStartup1.Location = New System.Drawing.Point(29, 12)
        Me.CheckBoxStartup1.Name = "CheckBoxStartup1"
        Me.CheckBoxStartup1.Size = New System.Drawing.Size(120, 16)
        Me.CheckBoxStartup1.TabIndex = 32
        Me.CheckBoxStartup1.Text = "CheckBoxStartup1"
        Me.CheckBoxStartup1.UseVisualStyleBackColor = True
        '
        'TextBoxPathName1
        '
        Me.TextBoxPathName1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPathName1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPathName1.Enabled = False
        Me.TextBoxPathName1.Location = New System.Drawing.Point(12, 34)
        Me.TextBoxPathName1.Name = "TextBoxPathName1"
        Me.TextBoxPathName1.ReadOnly = True
        Me.TextBoxPathName1.Size = New System.Drawing.Size(337, 19)
        Me.TextBoxPathName1.TabIndex = 33
        Me.TextBoxPathName1.Text = "TextBoxPathName"
        '
        'TextBoxFileName1
        '
        Me.TextBoxFileName1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFileName1.Enabled = False
        Me.TextBoxFileName1.Location = New System.Drawing.Point(355, 34)
        Me.TextBoxFileName1.Name = "TextBoxFileName1"
        Me.TextBoxFileName1.ReadOnly = True
        Me.TextBoxFileName1.Size = New System.Drawing.Size(156, 19)
        Me.TextBoxFileName1.TabIndex = 34
        Me.TextBoxFileName1.Text = "TextBoxFileName1"
        '
        'TextBoxOption1
        '
        Me.TextBoxOption1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOption1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxOption1.Enabled = False
        Me.TextBoxOption1.Location = New System.Drawing.Point(517, 34)
        Me.TextBoxOption1.Name = "TextBoxOption1"
        Me.TextBoxOption1.ReadOnly = True
        Me.TextBoxOption1.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxOption1.TabIndex = 35
        Me.TextBoxOption1.Text = "TextBoxOption1"
        '
        'TextBoxLastDateTime1
        '
        Me.TextBoxLastDateTime1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLastDateTime1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLastDateTime1.Enabled = False
        Me.TextBoxLastDateTime1.Location = New System.Drawing.Point(623, 34)
        Me.TextBoxLastDateTime1.Name = "TextBoxLastDateTime1"
        Me.TextBoxLastDateTime1.ReadOnly = True
        Me.TextBoxLastDateTime1.Size = New System.Drawing.Size(132, 19)
        Me.TextBoxLastDateTime1.TabIndex = 36
        Me.TextBoxLastDateTime1.Text = "TextBoxLastDateTime1"
        '
        'LabelWaiting1
        '
        Me.LabelWaiting1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelWaiting1.AutoSize = True
        Me.LabelWaiting1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelWaiting1.ForeColor = System.Drawing.Color.Blue
        Me.LabelWaiting1.Location = New System.Drawing.Point(765, 54)
        Me.LabelWaiting1.Name = "LabelWaiting1"
        Me.LabelWaiting1.Size = New System.Drawing.Size(65, 12)
        Me.LabelWaiting1.TabIndex = 37
        Me.LabelWaiting1.Text = "Waiting..."
        Me.LabelWaiting1.Visible = False
        '
        'ButtonRun1
        '
        Me.ButtonRun1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRun1.Location = New System.Drawing.Point(761, 11)
        Me.ButtonRun1.Name = "ButtonRun1"
        Me.ButtonRun1.Size = New System.Drawing.Size(75, 42)
        Me.ButtonRun1.TabIndex = 38
        Me.ButtonRun1.Text = "Run 1"
        Me.ButtonRun1.UseVisualStyleBackColor = True
        '
        'LabelWaiting2
        '
        Me.LabelWaiting2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelWaiting2.AutoSize = True
        Me.LabelWaiting2.ForeColor = System.Drawing.Color.Blue
        Me.LabelWaiting2.Location = New System.Drawing.Point(765, 114)
        Me.LabelWaiting2.Name = "LabelWaiting2"
        Me.LabelWaiting2.Size = New System.Drawing.Size(65, 12)
        Me.LabelWaiting2.TabIndex = 44
        Me.LabelWaiting2.Text = "Waiting..."
        Me.LabelWaiting2.Visible = False
        '
        'TextBoxLastDateTime2
        '
        Me.TextBoxLastDateTime2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLastDateTime2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLastDateTime2.Enabled = False
        Me.TextBoxLastDateTime2.Location = New System.Drawing.Point(623, 94)
        Me.TextBoxLastDateTime2.Name = "TextBoxLastDateTime2"
        Me.TextBoxLastDateTime2.ReadOnly = True
        Me.TextBoxLastDateTime2.Size = New System.Drawing.Size(132, 19)
        Me.TextBoxLastDateTime2.TabIndex = 43
        Me.TextBoxLastDateTime2.Text = "2016/03/02  15:29:37"
        '
        'TextBoxOption2
        '
        Me.TextBoxOption2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOption2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxOption2.Enabled = False
        Me.TextBoxOption2.Location = New System.Drawing.Point(517, 94)
        Me.TextBoxOption2.Name = "TextBoxOption2"
        Me.TextBoxOption2.ReadOnly = True
        Me.TextBoxOption2.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxOption2.TabIndex = 42
        Me.TextBoxOption2.Text = "/p5"
        '
        'TextBoxFileName2
        '
        Me.TextBoxFileName2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFileName2.Enabled = False
        Me.TextBoxFileName2.Location = New System.Drawing.Point(355, 94)
        Me.TextBoxFileName2.Name = "TextBoxFileName2"
        Me.TextBoxFileName2.ReadOnly = True
        Me.TextBoxFileName2.Size = New System.Drawing.Size(156, 19)
        Me.TextBoxFileName2.TabIndex = 41
        Me.TextBoxFileName2.Text = "WallPaperChange.exe"
        '
        'TextBoxPathName2
        '
        Me.TextBoxPathName2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPathName2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPathName2.Enabled = False
        Me.TextBoxPathName2.Location = New System.Drawing.Point(12, 94)
        Me.TextBoxPathName2.Name = "TextBoxPathName2"
        Me.TextBoxPathName2.ReadOnly = True
        Me.TextBoxPathName2.Size = New System.Drawing.Size(337, 19)
        Me.TextBoxPathName2.TabIndex = 40
        Me.TextBoxPathName2.Text = "D:\VaioZ_ToteBox\壁紙用カレンダー\EvnorenCalendar_V2_2560x1440"
        '
        'CheckBoxStartup2
        '
        Me.CheckBoxStartup2.AutoSize = True
        Me.CheckBoxStartup2.Enabled = False
        Me.CheckBoxStartup2.Location = New System.Drawing.Point(29, 72)
        Me.CheckBoxStartup2.Name = "CheckBoxStartup2"
        Me.CheckBoxStartup2.Size = New System.Drawing.Size(84, 16)
        Me.CheckBoxStartup2.TabIndex = 39
        Me.CheckBoxStartup2.Text = "今日の壁紙"
        Me.CheckBoxStartup2.UseVisualStyleBackColor = True
        '
        'ButtonRun2
        '
        Me.ButtonRun2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRun2.Location = New System.Drawing.Point(761, 71)
        Me.ButtonRun2.Name = "ButtonRun2"
        Me.ButtonRun2.Size = New System.Drawing.Size(75, 42)
        Me.ButtonRun2.TabIndex = 45
        Me.ButtonRun2.Text = "Run 2"
        Me.ButtonRun2.UseVisualStyleBackColor = True
        '
        'ButtonRun3
        '
        Me.ButtonRun3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRun3.Location = New System.Drawing.Point(761, 131)
        Me.ButtonRun3.Name = "ButtonRun3"
        Me.ButtonRun3.Size = New System.Drawing.Size(75, 42)
        Me.ButtonRun3.TabIndex = 52
        Me.ButtonRun3.Text = "Run 3"
        Me.ButtonRun3.UseVisualStyleBackColor = True
        '
        'LabelWaiting3
        '
        Me.LabelWaiting3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelWaiting3.AutoSize = True
        Me.LabelWaiting3.ForeColor = System.Drawing.Color.Blue
        Me.LabelWaiting3.Location = New System.Drawing.Point(765, 174)
        Me.LabelWaiting3.Name = "LabelWaiting3"
        Me.LabelWaiting3.Size = New System.Drawing.Size(65, 12)
        Me.LabelWaiting3.TabIndex = 51
        Me.LabelWaiting3.Text = "Waiting..."
        Me.LabelWaiting3.Visible = False
        '
        'TextBoxLastDateTime3
        '
        Me.TextBoxLastDateTime3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLastDateTime3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLastDateTime3.Enabled = False
        Me.TextBoxLastDateTime3.Location = New System.Drawing.Point(623, 154)
        Me.TextBoxLastDateTime3.Name = "TextBoxLastDateTime3"
        Me.TextBoxLastDateTime3.ReadOnly = True
        Me.TextBoxLastDateTime3.Size = New System.Drawing.Size(132, 19)
        Me.TextBoxLastDateTime3.TabIndex = 50
        Me.TextBoxLastDateTime3.Text = "2016/03/02  15:29:37"
        '
        'TextBoxOption3
        '
        Me.TextBoxOption3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOption3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxOption3.Enabled = False
        Me.TextBoxOption3.Location = New System.Drawing.Point(517, 154)
        Me.TextBoxOption3.Name = "TextBoxOption3"
        Me.TextBoxOption3.ReadOnly = True
        Me.TextBoxOption3.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxOption3.TabIndex = 49
        Me.TextBoxOption3.Text = "/p5"
        '
        'TextBoxFileName3
        '
        Me.TextBoxFileName3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFileName3.Enabled = False
        Me.TextBoxFileName3.Location = New System.Drawing.Point(355, 154)
        Me.TextBoxFileName3.Name = "TextBoxFileName3"
        Me.TextBoxFileName3.ReadOnly = True
        Me.TextBoxFileName3.Size = New System.Drawing.Size(156, 19)
        Me.TextBoxFileName3.TabIndex = 48
        Me.TextBoxFileName3.Text = "WallPaperChange.exe"
        '
        'TextBoxPathName3
        '
        Me.TextBoxPathName3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPathName3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPathName3.Enabled = False
        Me.TextBoxPathName3.Location = New System.Drawing.Point(12, 154)
        Me.TextBoxPathName3.Name = "TextBoxPathName3"
        Me.TextBoxPathName3.ReadOnly = True
        Me.TextBoxPathName3.Size = New System.Drawing.Size(337, 19)
        Me.TextBoxPathName3.TabIndex = 47
        Me.TextBoxPathName3.Text = "D:\VaioZ_ToteBox\壁紙用カレンダー\EvnorenCalendar_V2_2560x1440"
        '
        'CheckBoxStartup3
        '
        Me.CheckBoxStartup3.AutoSize = True
        Me.CheckBoxStartup3.Enabled = False
        Me.CheckBoxStartup3.Location = New System.Drawing.Point(29, 132)
        Me.CheckBoxStartup3.Name = "CheckBoxStartup3"
        Me.CheckBoxStartup3.Size = New System.Drawing.Size(84, 16)
        Me.CheckBoxStartup3.TabIndex = 46
        Me.CheckBoxStartup3.Text = "今日の壁紙"
        Me.CheckBoxStartup3.UseVisualStyleBackColor = True
        '
        'ButtonRun4
        '
        Me.ButtonRun4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRun4.Location = New System.Drawing.Point(761, 191)
        Me.ButtonRun4.Name = "ButtonRun4"
        Me.ButtonRun4.Size = New System.Drawing.Size(75, 42)
        Me.ButtonRun4.TabIndex = 59
        Me.ButtonRun4.Text = "Run 4"
        Me.ButtonRun4.UseVisualStyleBackColor = True
        '
        'LabelWaiting4
        '
        Me.LabelWaiting4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelWaiting4.AutoSize = True
        Me.LabelWaiting4.ForeColor = System.Drawing.Color.Blue
        Me.LabelWaiting4.Location = New System.Drawing.Point(765, 234)
        Me.LabelWaiting4.Name = "LabelWaiting4"
        Me.LabelWaiting4.Size = New System.Drawing.Size(65, 12)
        Me.LabelWaiting4.TabIndex = 58
        Me.LabelWaiting4.Text = "Waiting..."
        Me.LabelWaiting4.Visible = False
        '
        'TextBoxLastDateTime4
        '
        Me.TextBoxLastDateTime4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLastDateTime4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLastDateTime4.Enabled = False
        Me.TextBoxLastDateTime4.Location = New System.Drawing.Point(623, 214)
        Me.TextBoxLastDateTime4.Name = "TextBoxLastDateTime4"
        Me.TextBoxLastDateTime4.ReadOnly = True
        Me.TextBoxLastDateTime4.Size = New System.Drawing.Size(132, 19)
        Me.TextBoxLastDateTime4.TabIndex = 57
        Me.TextBoxLastDateTime4.Text = "2016/03/02  15:29:37"
        '
        'TextBoxOption4
        '
        Me.TextBoxOption4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOption4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxOption4.Enabled = False
        Me.TextBoxOption4.Location = New System.Drawing.Point(517, 214)
        Me.TextBoxOption4.Name = "TextBoxOption4"
        Me.TextBoxOption4.ReadOnly = True
        Me.TextBoxOption4.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxOption4.TabIndex = 56
        Me.TextBoxOption4.Text = "/p5"
        '
        'TextBoxFileName4
        '
        Me.TextBoxFileName4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFileName4.Enabled = False
        Me.TextBoxFileName4.Location = New System.Drawing.Point(355, 214)
        Me.TextBoxFileName4.Name = "TextBoxFileName4"
        Me.TextBoxFileName4.ReadOnly = True
        Me.TextBoxFileName4.Size = New System.Drawing.Size(156, 19)
        Me.TextBoxFileName4.TabIndex = 55
        Me.TextBoxFileName4.Text = "WallPaperChange.exe"
        '
        'TextBoxPathName4
        '
        Me.TextBoxPathName4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPathName4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPathName4.Enabled = False
        Me.TextBoxPathName4.Location = New System.Drawing.Point(12, 214)
        Me.TextBoxPathName4.Name = "TextBoxPathName4"
        Me.TextBoxPathName4.ReadOnly = True
        Me.TextBoxPathName4.Size = New System.Drawing.Size(337, 19)
        Me.TextBoxPathName4.TabIndex = 54
        Me.TextBoxPathName4.Text = "D:\VaioZ_ToteBox\壁紙用カレンダー\EvnorenCalendar_V2_2560x1440"
        '
        'CheckBoxStartup4
        '
        Me.CheckBoxStartup4.AutoSize = True
        Me.CheckBoxStartup4.Enabled = False
        Me.CheckBoxStartup4.Location = New System.Drawing.Point(29, 192)
        Me.CheckBoxStartup4.Name = "CheckBoxStartup4"
        Me.CheckBoxStartup4.Size = New System.Drawing.Size(84, 16)
        Me.CheckBoxStartup4.TabIndex = 53
        Me.CheckBoxStartup4.Text = "今日の壁紙"
        Me.CheckBoxStartup4.UseVisualStyleBackColor = True
        '
        'ButtonRun5
        '
        Me.ButtonRun5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRun5.Location = New System.Drawing.Point(761, 251)
        Me.ButtonRun5.Name = "ButtonRun5"
        Me.ButtonRun5.Size = New System.Drawing.Size(75, 42)
        Me.ButtonRun5.TabIndex = 66
        Me.ButtonRun5.Text = "Run 5"
        Me.ButtonRun5.UseVisualStyleBackColor = True
        '
        'LabelWaiting5
        '
        Me.LabelWaiting5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelWaiting5.AutoSize = True
        Me.LabelWaiting5.ForeColor = System.Drawing.Color.Blue
        Me.LabelWaiting5.Location = New System.Drawing.Point(765, 294)
        Me.LabelWaiting5.Name = "LabelWaiting5"
        Me.LabelWaiting5.Size = New System.Drawing.Size(65, 12)
        Me.LabelWaiting5.TabIndex = 65
        Me.LabelWaiting5.Text = "Waiting..."
        Me.LabelWaiting5.Visible = False
        '
        'TextBoxLastDateTime5
        '
        Me.TextBoxLastDateTime5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLastDateTime5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLastDateTime5.Enabled = False
        Me.TextBoxLastDateTime5.Location = New System.Drawing.Point(623, 274)
        Me.TextBoxLastDateTime5.Name = "TextBoxLastDateTime5"
        Me.TextBoxLastDateTime5.ReadOnly = True
        Me.TextBoxLastDateTime5.Size = New System.Drawing.Size(132, 19)
        Me.TextBoxLastDateTime5.TabIndex = 64
        Me.TextBoxLastDateTime5.Text = "2016/03/02  15:29:37"
        '
        'TextBoxOption5
        '
        Me.TextBoxOption5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOption5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxOption5.Enabled = False
        Me.TextBoxOption5.Location = New System.Drawing.Point(517, 274)
        Me.TextBoxOption5.Name = "TextBoxOption5"
        Me.TextBoxOption5.ReadOnly = True
        Me.TextBoxOption5.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxOption5.TabIndex = 63
        Me.TextBoxOption5.Text = "/p5"
        '
        'TextBoxFileName5
        '
        Me.TextBoxFileName5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFileName5.Enabled = False
        Me.TextBoxFileName5.Location = New System.Drawing.Point(355, 274)
        Me.TextBoxFileName5.Name = "TextBoxFileName5"
        Me.TextBoxFileName5.ReadOnly = True
        Me.TextBoxFileName5.Size = New System.Drawing.Size(156, 19)
        Me.TextBoxFileName5.TabIndex = 62
        Me.TextBoxFileName5.Text = "WallPaperChange.exe"
        '
        'TextBoxPathName5
        '
        Me.TextBoxPathName5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPathName5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPathName5.Enabled = False
        Me.TextBoxPathName5.Location = New System.Drawing.Point(12, 274)
        Me.TextBoxPathName5.Name = "TextBoxPathName5"
        Me.TextBoxPathName5.ReadOnly = True
        Me.TextBoxPathName5.Size = New System.Drawing.Size(337, 19)
        Me.TextBoxPathName5.TabIndex = 61
        Me.TextBoxPathName5.Text = "D:\VaioZ_ToteBox\壁紙用カレンダー\EvnorenCalendar_V2_2560x1440"
        '
        'CheckBoxStartup5
        '
        Me.CheckBoxStartup5.AutoSize = True
        Me.CheckBoxStartup5.Enabled = False
        Me.CheckBoxStartup5.Location = New System.Drawing.Point(29, 252)
        Me.CheckBoxStartup5.Name = "CheckBoxStartup5"
        Me.CheckBoxStartup5.Size = New System.Drawing.Size(84, 16)
        Me.CheckBoxStartup5.TabIndex = 60
        Me.CheckBoxStartup5.Text = "今日の壁紙"
        Me.CheckBoxStartup5.UseVisualStyleBackColor = True
        '
        'ButtonRun6
        '
        Me.ButtonRun6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRun6.Location = New System.Drawing.Point(761, 311)
        Me.ButtonRun6.Name = "ButtonRun6"
        Me.ButtonRun6.Size = New System.Drawing.Size(75, 42)
        Me.ButtonRun6.TabIndex = 73
        Me.ButtonRun6.Text = "Run 6"
        Me.ButtonRun6.UseVisualStyleBackColor = True
        '
        'LabelWaiting6
        '
        Me.LabelWaiting6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelWaiting6.AutoSize = True
        Me.LabelWaiting6.ForeColor = System.Drawing.Color.Blue
        Me.LabelWaiting6.Location = New System.Drawing.Point(765, 354)
        Me.LabelWaiting6.Name = "LabelWaiting6"
        Me.LabelWaiting6.Size = New System.Drawing.Size(65, 12)
        Me.LabelWaiting6.TabIndex = 72
        Me.LabelWaiting6.Text = "Waiting..."
        Me.LabelWaiting6.Visible = False
        '
        'TextBoxLastDateTime6
        '
        Me.TextBoxLastDateTime6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLastDateTime6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLastDateTime6.Enabled = False
        Me.TextBoxLastDateTime6.Location = New System.Drawing.Point(623, 334)
        Me.TextBoxLastDateTime6.Name = "TextBoxLastDateTime6"
        Me.TextBoxLastDateTime6.ReadOnly = True
        Me.TextBoxLastDateTime6.Size = New System.Drawing.Size(132, 19)
        Me.TextBoxLastDateTime6.TabIndex = 71
        Me.TextBoxLastDateTime6.Text = "2016/03/02  15:29:37"
        '
        'TextBoxOption6
        '
        Me.TextBoxOption6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOption6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxOption6.Enabled = False
        Me.TextBoxOption6.Location = New System.Drawing.Point(517, 334)
        Me.TextBoxOption6.Name = "TextBoxOption6"
        Me.TextBoxOption6.ReadOnly = True
        Me.TextBoxOption6.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxOption6.TabIndex = 70
        Me.TextBoxOption6.Text = "/p5"
        '
        'TextBoxFileName6
        '
        Me.TextBoxFileName6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFileName6.Enabled = False
        Me.TextBoxFileName6.Location = New System.Drawing.Point(355, 334)
        Me.TextBoxFileName6.Name = "TextBoxFileName6"
        Me.TextBoxFileName6.ReadOnly = True
        Me.TextBoxFileName6.Size = New System.Drawing.Size(156, 19)
        Me.TextBoxFileName6.TabIndex = 69
        Me.TextBoxFileName6.Text = "WallPaperChange.exe"
        '
        'TextBoxPathName6
        '
        Me.TextBoxPathName6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPathName6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPathName6.Enabled = False
        Me.TextBoxPathName6.Location = New System.Drawing.Point(12, 334)
        Me.TextBoxPathName6.Name = "TextBoxPathName6"
        Me.TextBoxPathName6.ReadOnly = True
        Me.TextBoxPathName6.Size = New System.Drawing.Size(337, 19)
        Me.TextBoxPathName6.TabIndex = 68
        Me.TextBoxPathName6.Text = "D:\VaioZ_ToteBox\壁紙用カレンダー\EvnorenCalendar_V2_2560x1440"
        '
        'CheckBoxStartup6
        '
        Me.CheckBoxStartup6.AutoSize = True
        Me.CheckBoxStartup6.Enabled = False
        Me.CheckBoxStartup6.Location = New System.Drawing.Point(29, 312)
        Me.CheckBoxStartup6.Name = "CheckBoxStartup6"
        Me.CheckBoxStartup6.Size = New System.Drawing.Size(84, 16)
        Me.CheckBoxStartup6.TabIndex = 67
        Me.CheckBoxStartup6.Text = "今日の壁紙"
        Me.CheckBoxStartup6.UseVisualStyleBackColor = True
        '
        'PictureBoxSizeChange
        '
        Me.PictureBoxSizeChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxSizeChange.Enabled = False
        Me.PictureBoxSizeChange.Image = CType(resources.GetObject("PictureBoxSizeChange.Image"), System.Drawing.Image)
        Me.PictureBoxSizeChange.Location = New System.Drawing.Point(923, 547)
        Me.PictureBoxSizeChange.Name = "PictureBoxSizeChange"
        Me.PictureBoxSizeChange.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSizeChange.TabIndex = 31
        Me.PictureBoxSizeChange.TabStop = False
        '
        'LabelBangou6
        '
        Me.LabelBangou6.AutoSize = True
        Me.LabelBangou6.Location = New System.Drawing.Point(12, 313)
        Me.LabelBangou6.Name = "LabelBangou6"
        Me.LabelBangou6.Size = New System.Drawing.Size(11, 12)
        Me.LabelBangou6.TabIndex = 74
        Me.LabelBangou6.Text = "6"
        '
        'LabelBangou5
        '
        Me.LabelBangou5.AutoSize = True
        Me.LabelBangou5.Location = New System.Drawing.Point(12, 253)
        Me.LabelBangou5.Name = "LabelBangou5"
        Me.LabelBangou5.Size = New System.Drawing.Size(11, 12)
        Me.LabelBangou5.TabIndex = 75
        Me.LabelBangou5.Text = "5"
        '
        'LabelBangou4
        '
        Me.LabelBangou4.AutoSize = True
        Me.LabelBangou4.Location = New System.Drawing.Point(12, 193)
        Me.LabelBangou4.Name = "LabelBangou4"
        Me.LabelBangou4.Size = New System.Drawing.Size(11, 12)
        Me.LabelBangou4.TabIndex = 76
        Me.LabelBangou4.Text = "4"
        '
        'LabelBangou3
        '
        Me.LabelBangou3.AutoSize = True
        Me.LabelBangou3.Location = New System.Drawing.Point(10, 133)
        Me.LabelBangou3.Name = "LabelBangou3"
        Me.LabelBangou3.Size = New System.Drawing.Size(11, 12)
        Me.LabelBangou3.TabIndex = 77
        Me.LabelBangou3.Text = "3"
        '
        'LabelBangou2
        '
        Me.LabelBangou2.AutoSize = True
        Me.LabelBangou2.Location = New System.Drawing.Point(10, 73)
        Me.LabelBangou2.Name = "LabelBangou2"
        Me.LabelBangou2.Size = New System.Drawing.Size(11, 12)
        Me.LabelBangou2.TabIndex = 78
        Me.LabelBangou2.Text = "2"
        '
        'LabelBangou1
        '
        Me.LabelBangou1.AutoSize = True
        Me.LabelBangou1.Location = New System.Drawing.Point(10, 13)
        Me.LabelBangou1.Name = "LabelBangou1"
        Me.LabelBangou1.Size = New System.Drawing.Size(11, 12)
        Me.LabelBangou1.TabIndex = 79
        Me.LabelBangou1.Text = "1"
        '
        'CheckBoxOnlyOnce1
        '
        Me.CheckBoxOnlyOnce1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxOnlyOnce1.AutoSize = True
        Me.CheckBoxOnlyOnce1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxOnlyOnce1.Enabled = False
        Me.CheckBoxOnlyOnce1.Location = New System.Drawing.Point(677, 12)
        Me.CheckBoxOnlyOnce1.Name = "CheckBoxOnlyOnce1"
        Me.CheckBoxOnlyOnce1.Size = New System.Drawing.Size(78, 16)
        Me.CheckBoxOnlyOnce1.TabIndex = 80
        Me.CheckBoxOnlyOnce1.Text = "Only once"
        Me.CheckBoxOnlyOnce1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxOnlyOnce1.UseVisualStyleBackColor = True
        '
        'CheckBoxOnlyOnce2
        '
        Me.CheckBoxOnlyOnce2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxOnlyOnce2.AutoSize = True
        Me.CheckBoxOnlyOnce2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxOnlyOnce2.Enabled = False
        Me.CheckBoxOnlyOnce2.Location = New System.Drawing.Point(740, 72)
        Me.CheckBoxOnlyOnce2.Name = "CheckBoxOnlyOnce2"
        Me.CheckBoxOnlyOnce2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOnlyOnce2.TabIndex = 81
        Me.CheckBoxOnlyOnce2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxOnlyOnce2.UseVisualStyleBackColor = True
        '
        'CheckBoxOnlyOnce3
        '
        Me.CheckBoxOnlyOnce3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxOnlyOnce3.AutoSize = True
        Me.CheckBoxOnlyOnce3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxOnlyOnce3.Enabled = False
        Me.CheckBoxOnlyOnce3.Location = New System.Drawing.Point(740, 132)
        Me.CheckBoxOnlyOnce3.Name = "CheckBoxOnlyOnce3"
        Me.CheckBoxOnlyOnce3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOnlyOnce3.TabIndex = 82
        Me.CheckBoxOnlyOnce3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxOnlyOnce3.UseVisualStyleBackColor = True
        '
        'CheckBoxOnlyOnce4
        '
        Me.CheckBoxOnlyOnce4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxOnlyOnce4.AutoSize = True
        Me.CheckBoxOnlyOnce4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxOnlyOnce4.Enabled = False
        Me.CheckBoxOnlyOnce4.Location = New System.Drawing.Point(740, 192)
        Me.CheckBoxOnlyOnce4.Name = "CheckBoxOnlyOnce4"
        Me.CheckBoxOnlyOnce4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOnlyOnce4.TabIndex = 83
        Me.CheckBoxOnlyOnce4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxOnlyOnce4.UseVisualStyleBackColor = True
        '
        'CheckBoxOnlyOnce5
        '
        Me.CheckBoxOnlyOnce5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxOnlyOnce5.AutoSize = True
        Me.CheckBoxOnlyOnce5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxOnlyOnce5.Enabled = False
        Me.CheckBoxOnlyOnce5.Location = New System.Drawing.Point(740, 252)
        Me.CheckBoxOnlyOnce5.Name = "CheckBoxOnlyOnce5"
        Me.CheckBoxOnlyOnce5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOnlyOnce5.TabIndex = 84
        Me.CheckBoxOnlyOnce5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxOnlyOnce5.UseVisualStyleBackColor = True
        '
        'CheckBoxOnlyOnce6
        '
        Me.CheckBoxOnlyOnce6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxOnlyOnce6.AutoSize = True
        Me.CheckBoxOnlyOnce6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxOnlyOnce6.Enabled = False
        Me.CheckBoxOnlyOnce6.Location = New System.Drawing.Point(740, 312)
        Me.CheckBoxOnlyOnce6.Name = "CheckBoxOnlyOnce6"
        Me.CheckBoxOnlyOnce6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOnlyOnce6.TabIndex = 85
        Me.CheckBoxOnlyOnce6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxOnlyOnce6.UseVisualStyleBackColor = True
        '
        'TextBoxSecondLater1
        '
        Me.TextBoxSecondLater1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSecondLater1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSecondLater1.Enabled = False
        Me.TextBoxSecondLater1.Location = New System.Drawing.Point(355, 10)
        Me.TextBoxSecondLater1.Name = "TextBoxSecondLater1"
        Me.TextBoxSecondLater1.ReadOnly = True
        Me.TextBoxSecondLater1.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxSecondLater1.TabIndex = 86
        Me.TextBoxSecondLater1.Text = "123"
        Me.TextBoxSecondLater1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSecondLater
        '
        Me.LabelSecondLater.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSecondLater.AutoSize = True
        Me.LabelSecondLater.Location = New System.Drawing.Point(392, 13)
        Me.LabelSecondLater.Name = "LabelSecondLater"
        Me.LabelSecondLater.Size = New System.Drawing.Size(77, 12)
        Me.LabelSecondLater.TabIndex = 87
        Me.LabelSecondLater.Text = "Second later"
        '
        'TextBoxSecondLater2
        '
        Me.TextBoxSecondLater2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSecondLater2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSecondLater2.Enabled = False
        Me.TextBoxSecondLater2.Location = New System.Drawing.Point(355, 70)
        Me.TextBoxSecondLater2.Name = "TextBoxSecondLater2"
        Me.TextBoxSecondLater2.ReadOnly = True
        Me.TextBoxSecondLater2.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxSecondLater2.TabIndex = 88
        Me.TextBoxSecondLater2.Text = "123"
        Me.TextBoxSecondLater2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxSecondLater4
        '
        Me.TextBoxSecondLater4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSecondLater4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSecondLater4.Enabled = False
        Me.TextBoxSecondLater4.Location = New System.Drawing.Point(355, 190)
        Me.TextBoxSecondLater4.Name = "TextBoxSecondLater4"
        Me.TextBoxSecondLater4.ReadOnly = True
        Me.TextBoxSecondLater4.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxSecondLater4.TabIndex = 92
        Me.TextBoxSecondLater4.Text = "123"
        Me.TextBoxSecondLater4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxSecondLater5
        '
        Me.TextBoxSecondLater5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSecondLater5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSecondLater5.Enabled = False
        Me.TextBoxSecondLater5.Location = New System.Drawing.Point(355, 250)
        Me.TextBoxSecondLater5.Name = "TextBoxSecondLater5"
        Me.TextBoxSecondLater5.ReadOnly = True
        Me.TextBoxSecondLater5.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxSecondLater5.TabIndex = 94
        Me.TextBoxSecondLater5.Text = "123"
        Me.TextBoxSecondLater5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxSecondLater6
        '
        Me.TextBoxSecondLater6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSecondLater6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSecondLater6.Enabled = False
        Me.TextBoxSecondLater6.Location = New System.Drawing.Point(355, 310)
        Me.TextBoxSecondLater6.Name = "TextBoxSecondLater6"
        Me.TextBoxSecondLater6.ReadOnly = True
        Me.TextBoxSecondLater6.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxSecondLater6.TabIndex = 96
        Me.TextBoxSecondLater6.Text = "123"
        Me.TextBoxSecondLater6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxSecondLater3
        '
        Me.TextBoxSecondLater3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSecondLater3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSecondLater3.Enabled = False
        Me.TextBoxSecondLater3.Location = New System.Drawing.Point(355, 130)
        Me.TextBoxSecondLater3.Name = "TextBoxSecondLater3"
        Me.TextBoxSecondLater3.ReadOnly = True
        Me.TextBoxSecondLater3.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxSecondLater3.TabIndex = 98
        Me.TextBoxSecondLater3.Text = "123"
        Me.TextBoxSecondLater3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBoxAutoClose
        '
        Me.CheckBoxAutoClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoClose.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBoxAutoClose.Location = New System.Drawing.Point(865, 438)
        Me.CheckBoxAutoClose.Name = "CheckBoxAutoClose"
        Me.CheckBoxAutoClose.Size = New System.Drawing.Size(60, 30)
        Me.CheckBoxAutoClose.TabIndex = 104
        Me.CheckBoxAutoClose.Text = "Auto close"
        Me.CheckBoxAutoClose.UseVisualStyleBackColor = False
        '
        'CheckBoxTopMost
        '
        Me.CheckBoxTopMost.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxTopMost.Location = New System.Drawing.Point(865, 403)
        Me.CheckBoxTopMost.Name = "CheckBoxTopMost"
        Me.CheckBoxTopMost.Size = New System.Drawing.Size(60, 30)
        Me.CheckBoxTopMost.TabIndex = 105
        Me.CheckBoxTopMost.Text = "Top most"
        Me.CheckBoxTopMost.UseVisualStyleBackColor = True
        '
        'CheckBoxStartDelay
        '
        Me.CheckBoxStartDelay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxStartDelay.Location = New System.Drawing.Point(865, 13)
        Me.CheckBoxStartDelay.Name = "CheckBoxStartDelay"
        Me.CheckBoxStartDelay.Size = New System.Drawing.Size(60, 30)
        Me.CheckBoxStartDelay.TabIndex = 106
        Me.CheckBoxStartDelay.Text = "Start delay"
        Me.CheckBoxStartDelay.UseVisualStyleBackColor = True
        '
        'TextBoxStartDelay
        '
        Me.TextBoxStartDelay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxStartDelay.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxStartDelay.Location = New System.Drawing.Point(865, 49)
        Me.TextBoxStartDelay.Name = "TextBoxStartDelay"
        Me.TextBoxStartDelay.ReadOnly = True
        Me.TextBoxStartDelay.Size = New System.Drawing.Size(35, 19)
        Me.TextBoxStartDelay.TabIndex = 107
        Me.TextBoxStartDelay.Text = "12.3"
        Me.TextBoxStartDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonCancel.Location = New System.Drawing.Point(865, 74)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(60, 30)
        Me.ButtonCancel.TabIndex = 108
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'LabelSec
        '
        Me.LabelSec.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSec.AutoSize = True
        Me.LabelSec.Location = New System.Drawing.Point(904, 52)
        Me.LabelSec.Name = "LabelSec"
        Me.LabelSec.Size = New System.Drawing.Size(23, 12)
        Me.LabelSec.TabIndex = 109
        Me.LabelSec.Text = "Sec"
        '
        'CheckBoxMinimized1
        '
        Me.CheckBoxMinimized1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMinimized1.AutoSize = True
        Me.CheckBoxMinimized1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxMinimized1.Enabled = False
        Me.CheckBoxMinimized1.Location = New System.Drawing.Point(271, 12)
        Me.CheckBoxMinimized1.Name = "CheckBoxMinimized1"
        Me.CheckBoxMinimized1.Size = New System.Drawing.Size(78, 16)
        Me.CheckBoxMinimized1.TabIndex = 110
        Me.CheckBoxMinimized1.Text = "Minimized"
        Me.CheckBoxMinimized1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxMinimized1.UseVisualStyleBackColor = True
        '
        'CheckBoxMinimized2
        '
        Me.CheckBoxMinimized2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMinimized2.AutoSize = True
        Me.CheckBoxMinimized2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxMinimized2.Enabled = False
        Me.CheckBoxMinimized2.Location = New System.Drawing.Point(334, 72)
        Me.CheckBoxMinimized2.Name = "CheckBoxMinimized2"
        Me.CheckBoxMinimized2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxMinimized2.TabIndex = 111
        Me.CheckBoxMinimized2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxMinimized2.UseVisualStyleBackColor = True
        '
        'CheckBoxMinimized3
        '
        Me.CheckBoxMinimized3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMinimized3.AutoSize = True
        Me.CheckBoxMinimized3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxMinimized3.Enabled = False
        Me.CheckBoxMinimized3.Location = New System.Drawing.Point(334, 132)
        Me.CheckBoxMinimized3.Name = "CheckBoxMinimized3"
        Me.CheckBoxMinimized3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxMinimized3.TabIndex = 112
        Me.CheckBoxMinimized3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxMinimized3.UseVisualStyleBackColor = True
        '
        'CheckBoxMinimized4
        '
        Me.CheckBoxMinimized4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMinimized4.AutoSize = True
        Me.CheckBoxMinimized4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxMinimized4.Enabled = False
        Me.CheckBoxMinimized4.Location = New System.Drawing.Point(334, 192)
        Me.CheckBoxMinimized4.Name = "CheckBoxMinimized4"
        Me.CheckBoxMinimized4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxMinimized4.TabIndex = 113
        Me.CheckBoxMinimized4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxMinimized4.UseVisualStyleBackColor = True
        '
        'CheckBoxMinimized5
        '
        Me.CheckBoxMinimized5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMinimized5.AutoSize = True
        Me.CheckBoxMinimized5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxMinimized5.Enabled = False
        Me.CheckBoxMinimized5.Location = New System.Drawing.Point(334, 252)
        Me.CheckBoxMinimized5.Name = "CheckBoxMinimized5"
        Me.CheckBoxMinimized5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxMinimized5.TabIndex = 114
        Me.CheckBoxMinimized5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxMinimized5.UseVisualStyleBackColor = True
        '
        'CheckBoxMinimized6
        '
        Me.CheckBoxMinimized6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMinimized6.AutoSize = True
        Me.CheckBoxMinimized6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxMinimized6.Enabled = False
        Me.CheckBoxMinimized6.Location = New System.Drawing.Point(334, 312)
        Me.CheckBoxMinimized6.Name = "CheckBoxMinimized6"
        Me.CheckBoxMinimized6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxMinimized6.TabIndex = 115
        Me.CheckBoxMinimized6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxMinimized6.UseVisualStyleBackColor = True
        '
        'CheckBoxBuildCheck
        '
        Me.CheckBoxBuildCheck.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxBuildCheck.Location = New System.Drawing.Point(864, 363)
        Me.CheckBoxBuildCheck.Name = "CheckBoxBuildCheck"
        Me.CheckBoxBuildCheck.Size = New System.Drawing.Size(60, 30)
        Me.CheckBoxBuildCheck.TabIndex = 117
        Me.CheckBoxBuildCheck.Text = "Build check"
        Me.CheckBoxBuildCheck.UseVisualStyleBackColor = True
        '
        'CheckBoxMinimized9
        '
        Me.CheckBoxMinimized9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMinimized9.AutoSize = True
        Me.CheckBoxMinimized9.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxMinimized9.Enabled = False
        Me.CheckBoxMinimized9.Location = New System.Drawing.Point(334, 492)
        Me.CheckBoxMinimized9.Name = "CheckBoxMinimized9"
        Me.CheckBoxMinimized9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxMinimized9.TabIndex = 154
        Me.CheckBoxMinimized9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxMinimized9.UseVisualStyleBackColor = True
        '
        'CheckBoxMinimized8
        '
        Me.CheckBoxMinimized8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMinimized8.AutoSize = True
        Me.CheckBoxMinimized8.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxMinimized8.Enabled = False
        Me.CheckBoxMinimized8.Location = New System.Drawing.Point(334, 432)
        Me.CheckBoxMinimized8.Name = "CheckBoxMinimized8"
        Me.CheckBoxMinimized8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxMinimized8.TabIndex = 153
        Me.CheckBoxMinimized8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxMinimized8.UseVisualStyleBackColor = True
        '
        'CheckBoxMinimized7
        '
        Me.CheckBoxMinimized7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMinimized7.AutoSize = True
        Me.CheckBoxMinimized7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxMinimized7.Enabled = False
        Me.CheckBoxMinimized7.Location = New System.Drawing.Point(334, 372)
        Me.CheckBoxMinimized7.Name = "CheckBoxMinimized7"
        Me.CheckBoxMinimized7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxMinimized7.TabIndex = 152
        Me.CheckBoxMinimized7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxMinimized7.UseVisualStyleBackColor = True
        '
        'LabelLastDateTime
        '
        Me.LabelLastDateTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelLastDateTime.AutoSize = True
        Me.LabelLastDateTime.Location = New System.Drawing.Point(623, 543)
        Me.LabelLastDateTime.Name = "LabelLastDateTime"
        Me.LabelLastDateTime.Size = New System.Drawing.Size(89, 12)
        Me.LabelLastDateTime.TabIndex = 151
        Me.LabelLastDateTime.Text = "Last date time"
        '
        'LabelOption
        '
        Me.LabelOption.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelOption.AutoSize = True
        Me.LabelOption.Location = New System.Drawing.Point(517, 543)
        Me.LabelOption.Name = "LabelOption"
        Me.LabelOption.Size = New System.Drawing.Size(41, 12)
        Me.LabelOption.TabIndex = 150
        Me.LabelOption.Text = "Option"
        '
        'LabelFilename
        '
        Me.LabelFilename.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelFilename.AutoSize = True
        Me.LabelFilename.Location = New System.Drawing.Point(355, 543)
        Me.LabelFilename.Name = "LabelFilename"
        Me.LabelFilename.Size = New System.Drawing.Size(59, 12)
        Me.LabelFilename.TabIndex = 149
        Me.LabelFilename.Text = "File name"
        '
        'LabelPathName
        '
        Me.LabelPathName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelPathName.AutoSize = True
        Me.LabelPathName.Location = New System.Drawing.Point(12, 543)
        Me.LabelPathName.Name = "LabelPathName"
        Me.LabelPathName.Size = New System.Drawing.Size(59, 12)
        Me.LabelPathName.TabIndex = 148
        Me.LabelPathName.Text = "Path name"
        '
        'TextBoxSecondLater9
        '
        Me.TextBoxSecondLater9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSecondLater9.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSecondLater9.Enabled = False
        Me.TextBoxSecondLater9.Location = New System.Drawing.Point(355, 490)
        Me.TextBoxSecondLater9.Name = "TextBoxSecondLater9"
        Me.TextBoxSecondLater9.ReadOnly = True
        Me.TextBoxSecondLater9.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxSecondLater9.TabIndex = 147
        Me.TextBoxSecondLater9.Text = "123"
        Me.TextBoxSecondLater9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxSecondLater8
        '
        Me.TextBoxSecondLater8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSecondLater8.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSecondLater8.Enabled = False
        Me.TextBoxSecondLater8.Location = New System.Drawing.Point(355, 430)
        Me.TextBoxSecondLater8.Name = "TextBoxSecondLater8"
        Me.TextBoxSecondLater8.ReadOnly = True
        Me.TextBoxSecondLater8.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxSecondLater8.TabIndex = 146
        Me.TextBoxSecondLater8.Text = "123"
        Me.TextBoxSecondLater8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxSecondLater7
        '
        Me.TextBoxSecondLater7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSecondLater7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSecondLater7.Enabled = False
        Me.TextBoxSecondLater7.Location = New System.Drawing.Point(355, 370)
        Me.TextBoxSecondLater7.Name = "TextBoxSecondLater7"
        Me.TextBoxSecondLater7.ReadOnly = True
        Me.TextBoxSecondLater7.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxSecondLater7.TabIndex = 145
        Me.TextBoxSecondLater7.Text = "123"
        Me.TextBoxSecondLater7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBoxOnlyOnce9
        '
        Me.CheckBoxOnlyOnce9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxOnlyOnce9.AutoSize = True
        Me.CheckBoxOnlyOnce9.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxOnlyOnce9.Enabled = False
        Me.CheckBoxOnlyOnce9.Location = New System.Drawing.Point(740, 492)
        Me.CheckBoxOnlyOnce9.Name = "CheckBoxOnlyOnce9"
        Me.CheckBoxOnlyOnce9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOnlyOnce9.TabIndex = 144
        Me.CheckBoxOnlyOnce9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxOnlyOnce9.UseVisualStyleBackColor = True
        '
        'CheckBoxOnlyOnce8
        '
        Me.CheckBoxOnlyOnce8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxOnlyOnce8.AutoSize = True
        Me.CheckBoxOnlyOnce8.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxOnlyOnce8.Enabled = False
        Me.CheckBoxOnlyOnce8.Location = New System.Drawing.Point(740, 432)
        Me.CheckBoxOnlyOnce8.Name = "CheckBoxOnlyOnce8"
        Me.CheckBoxOnlyOnce8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOnlyOnce8.TabIndex = 143
        Me.CheckBoxOnlyOnce8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxOnlyOnce8.UseVisualStyleBackColor = True
        '
        'CheckBoxOnlyOnce7
        '
        Me.CheckBoxOnlyOnce7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxOnlyOnce7.AutoSize = True
        Me.CheckBoxOnlyOnce7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxOnlyOnce7.Enabled = False
        Me.CheckBoxOnlyOnce7.Location = New System.Drawing.Point(740, 372)
        Me.CheckBoxOnlyOnce7.Name = "CheckBoxOnlyOnce7"
        Me.CheckBoxOnlyOnce7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOnlyOnce7.TabIndex = 142
        Me.CheckBoxOnlyOnce7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxOnlyOnce7.UseVisualStyleBackColor = True
        '
        'LabelBangou7
        '
        Me.LabelBangou7.AutoSize = True
        Me.LabelBangou7.Location = New System.Drawing.Point(12, 373)
        Me.LabelBangou7.Name = "LabelBangou7"
        Me.LabelBangou7.Size = New System.Drawing.Size(11, 12)
        Me.LabelBangou7.TabIndex = 141
        Me.LabelBangou7.Text = "7"
        '
        'LabelBangou8
        '
        Me.LabelBangou8.AutoSize = True
        Me.LabelBangou8.Location = New System.Drawing.Point(12, 433)
        Me.LabelBangou8.Name = "LabelBangou8"
        Me.LabelBangou8.Size = New System.Drawing.Size(11, 12)
        Me.LabelBangou8.TabIndex = 140
        Me.LabelBangou8.Text = "8"
        '
        'LabelBangou9
        '
        Me.LabelBangou9.AutoSize = True
        Me.LabelBangou9.Location = New System.Drawing.Point(12, 493)
        Me.LabelBangou9.Name = "LabelBangou9"
        Me.LabelBangou9.Size = New System.Drawing.Size(11, 12)
        Me.LabelBangou9.TabIndex = 139
        Me.LabelBangou9.Text = "9"
        '
        'ButtonRun9
        '
        Me.ButtonRun9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRun9.Location = New System.Drawing.Point(761, 491)
        Me.ButtonRun9.Name = "ButtonRun9"
        Me.ButtonRun9.Size = New System.Drawing.Size(75, 42)
        Me.ButtonRun9.TabIndex = 138
        Me.ButtonRun9.Text = "Run 9"
        Me.ButtonRun9.UseVisualStyleBackColor = True
        '
        'LabelWaiting9
        '
        Me.LabelWaiting9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelWaiting9.AutoSize = True
        Me.LabelWaiting9.ForeColor = System.Drawing.Color.Blue
        Me.LabelWaiting9.Location = New System.Drawing.Point(765, 534)
        Me.LabelWaiting9.Name = "LabelWaiting9"
        Me.LabelWaiting9.Size = New System.Drawing.Size(65, 12)
        Me.LabelWaiting9.TabIndex = 137
        Me.LabelWaiting9.Text = "Waiting..."
        Me.LabelWaiting9.Visible = False
        '
        'TextBoxLastDateTime9
        '
        Me.TextBoxLastDateTime9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLastDateTime9.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLastDateTime9.Enabled = False
        Me.TextBoxLastDateTime9.Location = New System.Drawing.Point(623, 514)
        Me.TextBoxLastDateTime9.Name = "TextBoxLastDateTime9"
        Me.TextBoxLastDateTime9.ReadOnly = True
        Me.TextBoxLastDateTime9.Size = New System.Drawing.Size(132, 19)
        Me.TextBoxLastDateTime9.TabIndex = 136
        Me.TextBoxLastDateTime9.Text = "2016/03/02  15:29:37"
        '
        'TextBoxOption9
        '
        Me.TextBoxOption9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOption9.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxOption9.Enabled = False
        Me.TextBoxOption9.Location = New System.Drawing.Point(517, 514)
        Me.TextBoxOption9.Name = "TextBoxOption9"
        Me.TextBoxOption9.ReadOnly = True
        Me.TextBoxOption9.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxOption9.TabIndex = 135
        Me.TextBoxOption9.Text = "/p5"
        '
        'TextBoxFileName9
        '
        Me.TextBoxFileName9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName9.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFileName9.Enabled = False
        Me.TextBoxFileName9.Location = New System.Drawing.Point(355, 514)
        Me.TextBoxFileName9.Name = "TextBoxFileName9"
        Me.TextBoxFileName9.ReadOnly = True
        Me.TextBoxFileName9.Size = New System.Drawing.Size(156, 19)
        Me.TextBoxFileName9.TabIndex = 134
        Me.TextBoxFileName9.Text = "WallPaperChange.exe"
        '
        'TextBoxPathName9
        '
        Me.TextBoxPathName9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPathName9.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPathName9.Enabled = False
        Me.TextBoxPathName9.Location = New System.Drawing.Point(12, 514)
        Me.TextBoxPathName9.Name = "TextBoxPathName9"
        Me.TextBoxPathName9.ReadOnly = True
        Me.TextBoxPathName9.Size = New System.Drawing.Size(337, 19)
        Me.TextBoxPathName9.TabIndex = 133
        Me.TextBoxPathName9.Text = "D:\VaioZ_ToteBox\壁紙用カレンダー\EvnorenCalendar_V2_2560x1440"
        '
        'CheckBoxStartup9
        '
        Me.CheckBoxStartup9.AutoSize = True
        Me.CheckBoxStartup9.Enabled = False
        Me.CheckBoxStartup9.Location = New System.Drawing.Point(29, 492)
        Me.CheckBoxStartup9.Name = "CheckBoxStartup9"
        Me.CheckBoxStartup9.Size = New System.Drawing.Size(84, 16)
        Me.CheckBoxStartup9.TabIndex = 132
        Me.CheckBoxStartup9.Text = "今日の壁紙"
        Me.CheckBoxStartup9.UseVisualStyleBackColor = True
        '
        'ButtonRun8
        '
        Me.ButtonRun8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRun8.Location = New System.Drawing.Point(761, 431)
        Me.ButtonRun8.Name = "ButtonRun8"
        Me.ButtonRun8.Size = New System.Drawing.Size(75, 42)
        Me.ButtonRun8.TabIndex = 131
        Me.ButtonRun8.Text = "Run 8"
        Me.ButtonRun8.UseVisualStyleBackColor = True
        '
        'LabelWaiting8
        '
        Me.LabelWaiting8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelWaiting8.AutoSize = True
        Me.LabelWaiting8.ForeColor = System.Drawing.Color.Blue
        Me.LabelWaiting8.Location = New System.Drawing.Point(765, 474)
        Me.LabelWaiting8.Name = "LabelWaiting8"
        Me.LabelWaiting8.Size = New System.Drawing.Size(65, 12)
        Me.LabelWaiting8.TabIndex = 130
        Me.LabelWaiting8.Text = "Waiting..."
        Me.LabelWaiting8.Visible = False
        '
        'TextBoxLastDateTime8
        '
        Me.TextBoxLastDateTime8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLastDateTime8.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLastDateTime8.Enabled = False
        Me.TextBoxLastDateTime8.Location = New System.Drawing.Point(623, 454)
        Me.TextBoxLastDateTime8.Name = "TextBoxLastDateTime8"
        Me.TextBoxLastDateTime8.ReadOnly = True
        Me.TextBoxLastDateTime8.Size = New System.Drawing.Size(132, 19)
        Me.TextBoxLastDateTime8.TabIndex = 129
        Me.TextBoxLastDateTime8.Text = "2016/03/02  15:29:37"
        '
        'TextBoxOption8
        '
        Me.TextBoxOption8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOption8.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxOption8.Enabled = False
        Me.TextBoxOption8.Location = New System.Drawing.Point(517, 454)
        Me.TextBoxOption8.Name = "TextBoxOption8"
        Me.TextBoxOption8.ReadOnly = True
        Me.TextBoxOption8.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxOption8.TabIndex = 128
        Me.TextBoxOption8.Text = "/p5"
        '
        'TextBoxFileName8
        '
        Me.TextBoxFileName8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName8.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFileName8.Enabled = False
        Me.TextBoxFileName8.Location = New System.Drawing.Point(355, 454)
        Me.TextBoxFileName8.Name = "TextBoxFileName8"
        Me.TextBoxFileName8.ReadOnly = True
        Me.TextBoxFileName8.Size = New System.Drawing.Size(156, 19)
        Me.TextBoxFileName8.TabIndex = 127
        Me.TextBoxFileName8.Text = "WallPaperChange.exe"
        '
        'TextBoxPathName8
        '
        Me.TextBoxPathName8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPathName8.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPathName8.Enabled = False
        Me.TextBoxPathName8.Location = New System.Drawing.Point(12, 454)
        Me.TextBoxPathName8.Name = "TextBoxPathName8"
        Me.TextBoxPathName8.ReadOnly = True
        Me.TextBoxPathName8.Size = New System.Drawing.Size(337, 19)
        Me.TextBoxPathName8.TabIndex = 126
        Me.TextBoxPathName8.Text = "D:\VaioZ_ToteBox\壁紙用カレンダー\EvnorenCalendar_V2_2560x1440"
        '
        'CheckBoxStartup8
        '
        Me.CheckBoxStartup8.AutoSize = True
        Me.CheckBoxStartup8.Enabled = False
        Me.CheckBoxStartup8.Location = New System.Drawing.Point(29, 432)
        Me.CheckBoxStartup8.Name = "CheckBoxStartup8"
        Me.CheckBoxStartup8.Size = New System.Drawing.Size(84, 16)
        Me.CheckBoxStartup8.TabIndex = 125
        Me.CheckBoxStartup8.Text = "今日の壁紙"
        Me.CheckBoxStartup8.UseVisualStyleBackColor = True
        '
        'ButtonRun7
        '
        Me.ButtonRun7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRun7.Location = New System.Drawing.Point(761, 371)
        Me.ButtonRun7.Name = "ButtonRun7"
        Me.ButtonRun7.Size = New System.Drawing.Size(75, 42)
        Me.ButtonRun7.TabIndex = 124
        Me.ButtonRun7.Text = "Run 7"
        Me.ButtonRun7.UseVisualStyleBackColor = True
        '
        'LabelWaiting7
        '
        Me.LabelWaiting7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelWaiting7.AutoSize = True
        Me.LabelWaiting7.ForeColor = System.Drawing.Color.Blue
        Me.LabelWaiting7.Location = New System.Drawing.Point(765, 414)
        Me.LabelWaiting7.Name = "LabelWaiting7"
        Me.LabelWaiting7.Size = New System.Drawing.Size(65, 12)
        Me.LabelWaiting7.TabIndex = 123
        Me.LabelWaiting7.Text = "Waiting..."
        Me.LabelWaiting7.Visible = False
        '
        'TextBoxLastDateTime7
        '
        Me.TextBoxLastDateTime7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLastDateTime7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLastDateTime7.Enabled = False
        Me.TextBoxLastDateTime7.Location = New System.Drawing.Point(623, 394)
        Me.TextBoxLastDateTime7.Name = "TextBoxLastDateTime7"
        Me.TextBoxLastDateTime7.ReadOnly = True
        Me.TextBoxLastDateTime7.Size = New System.Drawing.Size(132, 19)
        Me.TextBoxLastDateTime7.TabIndex = 122
        Me.TextBoxLastDateTime7.Text = "2016/03/02  15:29:37"
        '
        'TextBoxOption7
        '
        Me.TextBoxOption7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOption7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxOption7.Enabled = False
        Me.TextBoxOption7.Location = New System.Drawing.Point(517, 394)
        Me.TextBoxOption7.Name = "TextBoxOption7"
        Me.TextBoxOption7.ReadOnly = True
        Me.TextBoxOption7.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxOption7.TabIndex = 121
        Me.TextBoxOption7.Text = "/p5"
        '
        'TextBoxFileName7
        '
        Me.TextBoxFileName7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFileName7.Enabled = False
        Me.TextBoxFileName7.Location = New System.Drawing.Point(355, 394)
        Me.TextBoxFileName7.Name = "TextBoxFileName7"
        Me.TextBoxFileName7.ReadOnly = True
        Me.TextBoxFileName7.Size = New System.Drawing.Size(156, 19)
        Me.TextBoxFileName7.TabIndex = 120
        Me.TextBoxFileName7.Text = "WallPaperChange.exe"
        '
        'TextBoxPathName7
        '
        Me.TextBoxPathName7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPathName7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPathName7.Enabled = False
        Me.TextBoxPathName7.Location = New System.Drawing.Point(12, 394)
        Me.TextBoxPathName7.Name = "TextBoxPathName7"
        Me.TextBoxPathName7.ReadOnly = True
        Me.TextBoxPathName7.Size = New System.Drawing.Size(337, 19)
        Me.TextBoxPathName7.TabIndex = 119
        Me.TextBoxPathName7.Text = "D:\VaioZ_ToteBox\壁紙用カレンダー\EvnorenCalendar_V2_2560x1440"
        '
        'CheckBoxStartup7
        '
        Me.CheckBoxStartup7.AutoSize = True
        Me.CheckBoxStartup7.Enabled = False
        Me.CheckBoxStartup7.Location = New System.Drawing.Point(29, 372)
        Me.CheckBoxStartup7.Name = "CheckBoxStartup7"
        Me.CheckBoxStartup7.Size = New System.Drawing.Size(84, 16)
        Me.CheckBoxStartup7.TabIndex = 118
        Me.CheckBoxStartup7.Text = "今日の壁紙"
        Me.CheckBoxStartup7.UseVisualStyleBackColor = True
        '
        'FormMain
        '
        Me.AcceptButton = Me.ButtonClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(937, 561)
        Me.Controls.Add(Me.CheckBoxMinimized9)
        Me.Controls.Add(Me.CheckBoxMinimized8)
        Me.Controls.Add(Me.CheckBoxMinimized7)
        Me.Controls.Add(Me.LabelLastDateTime)
        Me.Controls.Add(Me.LabelOption)
        Me.Controls.Add(Me.LabelFilename)
        Me.Controls.Add(Me.LabelPathName)
        Me.Controls.Add(Me.TextBoxSecondLater9)
        Me.Controls.Add(Me.TextBoxSecondLater8)
        Me.Controls.Add(Me.TextBoxSecondLater7)
        Me.Controls.Add(Me.CheckBoxOnlyOnce9)
        Me.Controls.Add(Me.CheckBoxOnlyOnce8)
        Me.Controls.Add(Me.CheckBoxOnlyOnce7)
        Me.Controls.Add(Me.LabelBangou7)
        Me.Controls.Add(Me.LabelBangou8)
        Me.Controls.Add(Me.LabelBangou9)
        Me.Controls.Add(Me.ButtonRun9)
        Me.Controls.Add(Me.LabelWaiting9)
        Me.Controls.Add(Me.TextBoxLastDateTime9)
        Me.Controls.Add(Me.TextBoxOption9)
        Me.Controls.Add(Me.TextBoxFileName9)
        Me.Controls.Add(Me.TextBoxPathName9)
        Me.Controls.Add(Me.CheckBoxStartup9)
        Me.Controls.Add(Me.ButtonRun8)
        Me.Controls.Add(Me.LabelWaiting8)
        Me.Controls.Add(Me.TextBoxLastDateTime8)
        Me.Controls.Add(Me.TextBoxOption8)
        Me.Controls.Add(Me.TextBoxFileName8)
        Me.Controls.Add(Me.TextBoxPathName8)
        Me.Controls.Add(Me.CheckBoxStartup8)
        Me.Controls.Add(Me.ButtonRun7)
        Me.Controls.Add(Me.LabelWaiting7)
        Me.Controls.Add(Me.TextBoxLastDateTime7)
        Me.Controls.Add(Me.TextBoxOption7)
        Me.Controls.Add(Me.TextBoxFileName7)
        Me.Controls.Add(Me.TextBoxPathName7)
        Me.Controls.Add(Me.CheckBoxStartup7)
        Me.Controls.Add(Me.CheckBoxBuildCheck)
        Me.Controls.Add(Me.CheckBoxMinimized6)
        Me.Controls.Add(Me.CheckBoxMinimized5)
        Me.Controls.Add(Me.CheckBoxMinimized4)
        Me.Controls.Add(Me.CheckBoxMinimized3)
        Me.Controls.Add(Me.CheckBoxMinimized2)
        Me.Controls.Add(Me.CheckBoxMinimized1)
        Me.Controls.Add(Me.LabelSec)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.TextBoxStartDelay)
        Me.Controls.Add(Me.CheckBoxStartDelay)
        Me.Controls.Add(Me.CheckBoxTopMost)
        Me.Controls.Add(Me.CheckBoxAutoClose)
        Me.Controls.Add(Me.TextBoxSecondLater3)
        Me.Controls.Add(Me.TextBoxSecondLater6)
        Me.Controls.Add(Me.TextBoxSecondLater5)
        Me.Controls.Add(Me.TextBoxSecondLater4)
        Me.Controls.Add(Me.TextBoxSecondLater2)
        Me.Controls.Add(Me.LabelSecondLater)
        Me.Controls.Add(Me.TextBoxSecondLater1)
        Me.Controls.Add(Me.CheckBoxOnlyOnce6)
        Me.Controls.Add(Me.CheckBoxOnlyOnce5)
        Me.Controls.Add(Me.CheckBoxOnlyOnce4)
        Me.Controls.Add(Me.CheckBoxOnlyOnce3)
        Me.Controls.Add(Me.CheckBoxOnlyOnce2)
        Me.Controls.Add(Me.CheckBoxOnlyOnce1)
        Me.Controls.Add(Me.LabelBangou1)
        Me.Controls.Add(Me.LabelBangou2)
        Me.Controls.Add(Me.LabelBangou3)
        Me.Controls.Add(Me.LabelBangou4)
        Me.Controls.Add(Me.LabelBangou5)
        Me.Controls.Add(Me.LabelBangou6)
        Me.Controls.Add(Me.ButtonRun6)
        Me.Controls.Add(Me.LabelWaiting6)
        Me.Controls.Add(Me.TextBoxLastDateTime6)
        Me.Controls.Add(Me.TextBoxOption6)
        Me.Controls.Add(Me.TextBoxFileName6)
        Me.Controls.Add(Me.TextBoxPathName6)
        Me.Controls.Add(Me.CheckBoxStartup6)
        Me.Controls.Add(Me.ButtonRun5)
        Me.Controls.Add(Me.LabelWaiting5)
        Me.Controls.Add(Me.TextBoxLastDateTime5)
        Me.Controls.Add(Me.TextBoxOption5)
        Me.Controls.Add(Me.TextBoxFileName5)
        Me.Controls.Add(Me.TextBoxPathName5)
        Me.Controls.Add(Me.CheckBoxStartup5)
        Me.Controls.Add(Me.ButtonRun4)
        Me.Controls.Add(Me.LabelWaiting4)
        Me.Controls.Add(Me.TextBoxLastDateTime4)
        Me.Controls.Add(Me.TextBoxOption4)
        Me.Controls.Add(Me.TextBoxFileName4)
        Me.Controls.Add(Me.TextBoxPathName4)
        Me.Controls.Add(Me.CheckBoxStartup4)
        Me.Controls.Add(Me.ButtonRun3)
        Me.Controls.Add(Me.LabelWaiting3)
        Me.Controls.Add(Me.TextBoxLastDateTime3)
        Me.Controls.Add(Me.TextBoxOption3)
        Me.Controls.Add(Me.TextBoxFileName3)
        Me.Controls.Add(Me.TextBoxPathName3)
        Me.Controls.Add(Me.CheckBoxStartup3)
        Me.Controls.Add(Me.LabelWaiting2)
        Me.Controls.Add(Me.TextBoxLastDateTime2)
        Me.Controls.Add(Me.TextBoxOption2)
        Me.Controls.Add(Me.TextBoxFileName2)
        Me.Controls.Add(Me.TextBoxPathName2)
        Me.Controls.Add(Me.CheckBoxStartup2)
        Me.Controls.Add(Me.LabelWaiting1)
        Me.Controls.Add(Me.TextBoxLastDateTime1)
        Me.Controls.Add(Me.TextBoxOption1)
        Me.Controls.Add(Me.TextBoxFileName1)
        Me.Controls.Add(Me.TextBoxPathName1)
        Me.Controls.Add(Me.CheckBoxStartup1)
        Me.Controls.Add(Me.ButtonSetting)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.PictureBoxSizeChange)
        Me.Controls.Add(Me.ButtonRun1)
        Me.Controls.Add(Me.ButtonRun2)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1280, 600)
        Me.MinimumSize = New System.Drawing.Size(900, 240)
        Me.Name = "FormMain"
        Me.Text = "AsStartupLoader.exe  Ver x.xx"
        CType(Me.PictureBoxSizeChange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
