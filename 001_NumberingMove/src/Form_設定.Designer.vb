<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_設定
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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button登録 = New System.Windows.Forms.Button()
        Me.Buttonショートカット作成 = New System.Windows.Forms.Button()
        Me.閉じるButton = New System.Windows.Forms.Button()
        Me.CheckBox前回実行日と違う時番号初期化 = New System.Windows.Forms.CheckBox()
        Me.初期化番号NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.起動時に番号を初期化するCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.起動時日付設定CheckBox = New System.Windows.Forms.CheckBox()
        Me.日付書式ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxWait = New System.Windows.Forms.ComboBox()
        CType(Me.初期化番号NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(320, 232)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 23)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "m秒"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(24, 232)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(181, 23)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "移動を始めるまでの時間:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(48, 172)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 23)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "日付書式:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(48, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 23)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "初期化番号:"
        '
        'Button登録
        '
        Me.Button登録.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button登録.Location = New System.Drawing.Point(288, 168)
        Me.Button登録.Name = "Button登録"
        Me.Button登録.Size = New System.Drawing.Size(48, 32)
        Me.Button登録.TabIndex = 28
        Me.Button登録.Text = "登録"
        Me.Button登録.UseVisualStyleBackColor = True
        '
        'Buttonショートカット作成
        '
        Me.Buttonショートカット作成.Font = New System.Drawing.Font("Meiryo UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonショートカット作成.Location = New System.Drawing.Point(32, 276)
        Me.Buttonショートカット作成.Margin = New System.Windows.Forms.Padding(4)
        Me.Buttonショートカット作成.Name = "Buttonショートカット作成"
        Me.Buttonショートカット作成.Size = New System.Drawing.Size(120, 28)
        Me.Buttonショートカット作成.TabIndex = 30
        Me.Buttonショートカット作成.Text = "ショートカット作成"
        Me.Buttonショートカット作成.UseVisualStyleBackColor = True
        '
        '閉じるButton
        '
        Me.閉じるButton.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.閉じるButton.Location = New System.Drawing.Point(328, 272)
        Me.閉じるButton.Margin = New System.Windows.Forms.Padding(4)
        Me.閉じるButton.Name = "閉じるButton"
        Me.閉じるButton.Size = New System.Drawing.Size(64, 30)
        Me.閉じるButton.TabIndex = 31
        Me.閉じるButton.Text = "閉じる"
        Me.閉じるButton.UseVisualStyleBackColor = True
        '
        'CheckBox前回実行日と違う時番号初期化
        '
        Me.CheckBox前回実行日と違う時番号初期化.AutoSize = True
        Me.CheckBox前回実行日と違う時番号初期化.Checked = My.MySettings.Default.新日付起動時に番号を初期化する
        Me.CheckBox前回実行日と違う時番号初期化.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox前回実行日と違う時番号初期化.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "新日付起動時に番号を初期化する", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox前回実行日と違う時番号初期化.Location = New System.Drawing.Point(24, 48)
        Me.CheckBox前回実行日と違う時番号初期化.Name = "CheckBox前回実行日と違う時番号初期化"
        Me.CheckBox前回実行日と違う時番号初期化.Size = New System.Drawing.Size(362, 27)
        Me.CheckBox前回実行日と違う時番号初期化.TabIndex = 29
        Me.CheckBox前回実行日と違う時番号初期化.Text = "前回実行日と違う時、起動時に番号を初期化する"
        Me.CheckBox前回実行日と違う時番号初期化.UseVisualStyleBackColor = True
        '
        '初期化番号NumericUpDown1
        '
        Me.初期化番号NumericUpDown1.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "初期化番号", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.初期化番号NumericUpDown1.Location = New System.Drawing.Point(144, 84)
        Me.初期化番号NumericUpDown1.Name = "初期化番号NumericUpDown1"
        Me.初期化番号NumericUpDown1.Size = New System.Drawing.Size(88, 30)
        Me.初期化番号NumericUpDown1.TabIndex = 26
        Me.初期化番号NumericUpDown1.Value = My.MySettings.Default.初期化番号
        '
        '起動時に番号を初期化するCheckBox1
        '
        Me.起動時に番号を初期化するCheckBox1.AutoSize = True
        Me.起動時に番号を初期化するCheckBox1.Checked = My.MySettings.Default.起動時に番号を初期化する
        Me.起動時に番号を初期化するCheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.起動時に番号を初期化するCheckBox1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "起動時に番号を初期化する", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.起動時に番号を初期化するCheckBox1.Location = New System.Drawing.Point(24, 16)
        Me.起動時に番号を初期化するCheckBox1.Name = "起動時に番号を初期化するCheckBox1"
        Me.起動時に番号を初期化するCheckBox1.Size = New System.Drawing.Size(212, 27)
        Me.起動時に番号を初期化するCheckBox1.TabIndex = 25
        Me.起動時に番号を初期化するCheckBox1.Text = "起動時に番号を初期化する"
        Me.起動時に番号を初期化するCheckBox1.UseVisualStyleBackColor = True
        '
        '起動時日付設定CheckBox
        '
        Me.起動時日付設定CheckBox.AutoSize = True
        Me.起動時日付設定CheckBox.Checked = My.MySettings.Default.起動時日付設定
        Me.起動時日付設定CheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "起動時日付設定", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.起動時日付設定CheckBox.Location = New System.Drawing.Point(24, 132)
        Me.起動時日付設定CheckBox.Name = "起動時日付設定CheckBox"
        Me.起動時日付設定CheckBox.Size = New System.Drawing.Size(302, 27)
        Me.起動時日付設定CheckBox.TabIndex = 24
        Me.起動時日付設定CheckBox.Text = "起動時に前付加文字列に日付を設定する"
        Me.起動時日付設定CheckBox.UseVisualStyleBackColor = True
        '
        '日付書式ComboBox1
        '
        Me.日付書式ComboBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "日付書式", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.日付書式ComboBox1.FormattingEnabled = True
        Me.日付書式ComboBox1.Items.AddRange(New Object() {"yyyy-MM-dd ", "yyyy_MM_dd ", "yyyy-MM-dd-", "yyyy_MM_dd_", "yyyy-MM ", "yyyy_MM "})
        Me.日付書式ComboBox1.Location = New System.Drawing.Point(128, 168)
        Me.日付書式ComboBox1.Name = "日付書式ComboBox1"
        Me.日付書式ComboBox1.Size = New System.Drawing.Size(144, 31)
        Me.日付書式ComboBox1.TabIndex = 17
        Me.日付書式ComboBox1.Text = My.MySettings.Default.日付書式
        '
        'ComboBoxWait
        '
        Me.ComboBoxWait.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Wait", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxWait.DisplayMember = "00"
        Me.ComboBoxWait.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBoxWait.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComboBoxWait.FormattingEnabled = True
        Me.ComboBoxWait.Items.AddRange(New Object() {"100", "200", "300", "500", "1000"})
        Me.ComboBoxWait.Location = New System.Drawing.Point(216, 228)
        Me.ComboBoxWait.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.ComboBoxWait.Name = "ComboBoxWait"
        Me.ComboBoxWait.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ComboBoxWait.Size = New System.Drawing.Size(94, 31)
        Me.ComboBoxWait.TabIndex = 14
        Me.ComboBoxWait.Text = My.MySettings.Default.Wait
        Me.ComboBoxWait.ValueMember = "00"
        '
        'Form_設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(408, 317)
        Me.Controls.Add(Me.閉じるButton)
        Me.Controls.Add(Me.Buttonショートカット作成)
        Me.Controls.Add(Me.CheckBox前回実行日と違う時番号初期化)
        Me.Controls.Add(Me.Button登録)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.初期化番号NumericUpDown1)
        Me.Controls.Add(Me.起動時に番号を初期化するCheckBox1)
        Me.Controls.Add(Me.起動時日付設定CheckBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.日付書式ComboBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBoxWait)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "設定"
        CType(Me.初期化番号NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxWait As System.Windows.Forms.ComboBox
    Friend WithEvents 日付書式ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 起動時日付設定CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 起動時に番号を初期化するCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents 初期化番号NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button登録 As System.Windows.Forms.Button
    Friend WithEvents CheckBox前回実行日と違う時番号初期化 As System.Windows.Forms.CheckBox
    Friend WithEvents Buttonショートカット作成 As System.Windows.Forms.Button
    Friend WithEvents 閉じるButton As System.Windows.Forms.Button
End Class
