<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSetting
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
        Me.DataGridViewRows = New System.Windows.Forms.DataGridView()
        Me.ColumnBangou = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnProgramName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPathName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnFileName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnOption = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSecondLater = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelStartDelayTime = New System.Windows.Forms.Label()
        Me.TextBoxStartDelayTime = New System.Windows.Forms.TextBox()
        Me.ButtonReturn = New System.Windows.Forms.Button()
        Me.ButtonReStart = New System.Windows.Forms.Button()
        CType(Me.DataGridViewRows, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewRows
        '
        Me.DataGridViewRows.AllowUserToAddRows = False
        Me.DataGridViewRows.AllowUserToDeleteRows = False
        Me.DataGridViewRows.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewRows.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnBangou, Me.ColumnProgramName, Me.ColumnPathName, Me.ColumnFileName, Me.ColumnOption, Me.ColumnSecondLater})
        Me.DataGridViewRows.Location = New System.Drawing.Point(12, 12)
        Me.DataGridViewRows.Name = "DataGridViewRows"
        Me.DataGridViewRows.RowHeadersVisible = False
        Me.DataGridViewRows.Size = New System.Drawing.Size(676, 260)
        Me.DataGridViewRows.TabIndex = 0
        '
        'ColumnBangou
        '
        Me.ColumnBangou.HeaderText = "No"
        Me.ColumnBangou.Name = "ColumnBangou"
        Me.ColumnBangou.ReadOnly = True
        Me.ColumnBangou.Width = 30
        '
        'ColumnProgramName
        '
        Me.ColumnProgramName.HeaderText = "Program name"
        Me.ColumnProgramName.Name = "ColumnProgramName"
        Me.ColumnProgramName.Width = 100
        '
        'ColumnPathName
        '
        Me.ColumnPathName.HeaderText = "Path name"
        Me.ColumnPathName.Name = "ColumnPathName"
        Me.ColumnPathName.Width = 220
        '
        'ColumnFileName
        '
        Me.ColumnFileName.HeaderText = "File name"
        Me.ColumnFileName.Name = "ColumnFileName"
        Me.ColumnFileName.Width = 120
        '
        'ColumnOption
        '
        Me.ColumnOption.HeaderText = "Option"
        Me.ColumnOption.Name = "ColumnOption"
        Me.ColumnOption.Width = 110
        '
        'ColumnSecondLater
        '
        Me.ColumnSecondLater.HeaderText = "Second later"
        Me.ColumnSecondLater.Name = "ColumnSecondLater"
        Me.ColumnSecondLater.Width = 60
        '
        'LabelStartDelayTime
        '
        Me.LabelStartDelayTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelStartDelayTime.AutoSize = True
        Me.LabelStartDelayTime.Location = New System.Drawing.Point(12, 291)
        Me.LabelStartDelayTime.Name = "LabelStartDelayTime"
        Me.LabelStartDelayTime.Size = New System.Drawing.Size(101, 12)
        Me.LabelStartDelayTime.TabIndex = 1
        Me.LabelStartDelayTime.Text = "Start delay (sec)"
        '
        'TextBoxStartDelayTime
        '
        Me.TextBoxStartDelayTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxStartDelayTime.Location = New System.Drawing.Point(119, 288)
        Me.TextBoxStartDelayTime.Name = "TextBoxStartDelayTime"
        Me.TextBoxStartDelayTime.Size = New System.Drawing.Size(40, 19)
        Me.TextBoxStartDelayTime.TabIndex = 2
        Me.TextBoxStartDelayTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonReturn
        '
        Me.ButtonReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonReturn.Location = New System.Drawing.Point(562, 282)
        Me.ButtonReturn.Name = "ButtonReturn"
        Me.ButtonReturn.Size = New System.Drawing.Size(60, 30)
        Me.ButtonReturn.TabIndex = 3
        Me.ButtonReturn.Text = "Return"
        Me.ButtonReturn.UseVisualStyleBackColor = True
        '
        'ButtonReStart
        '
        Me.ButtonReStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonReStart.Location = New System.Drawing.Point(628, 282)
        Me.ButtonReStart.Name = "ButtonReStart"
        Me.ButtonReStart.Size = New System.Drawing.Size(60, 30)
        Me.ButtonReStart.TabIndex = 4
        Me.ButtonReStart.Text = "ReStart"
        Me.ButtonReStart.UseVisualStyleBackColor = True
        '
        'FormSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 324)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonReStart)
        Me.Controls.Add(Me.ButtonReturn)
        Me.Controls.Add(Me.TextBoxStartDelayTime)
        Me.Controls.Add(Me.LabelStartDelayTime)
        Me.Controls.Add(Me.DataGridViewRows)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "FormSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Setting"
        CType(Me.DataGridViewRows, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridViewRows As DataGridView
    Friend WithEvents ColumnBangou As DataGridViewTextBoxColumn
    Friend WithEvents ColumnProgramName As DataGridViewTextBoxColumn
    Friend WithEvents ColumnPathName As DataGridViewTextBoxColumn
    Friend WithEvents ColumnFileName As DataGridViewTextBoxColumn
    Friend WithEvents ColumnOption As DataGridViewTextBoxColumn
    Friend WithEvents ColumnSecondLater As DataGridViewTextBoxColumn
    Friend WithEvents LabelStartDelayTime As Label
    Friend WithEvents TextBoxStartDelayTime As TextBox
    Friend WithEvents ButtonReturn As Button
    Friend WithEvents ButtonReStart As Button
End Class
