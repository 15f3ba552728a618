<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.Button監視フォルダ = New System.Windows.Forms.Button()
        Me.Button移動フォルダ = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBoxFileName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button参照 = New System.Windows.Forms.Button()
        Me.Button参照2 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ButtonPlus = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.設定Button = New System.Windows.Forms.Button()
        Me.フォルダ登録Button = New System.Windows.Forms.Button()
        Me.前記号Button = New System.Windows.Forms.Button()
        Me.次記号Button = New System.Windows.Forms.Button()
        Me.番号RadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.数字次Button = New System.Windows.Forms.Button()
        Me.数字前Button = New System.Windows.Forms.Button()
        Me.記号ComboBox = New System.Windows.Forms.ComboBox()
        Me.番号書式Label = New System.Windows.Forms.Label()
        Me.後付加TextBox = New System.Windows.Forms.TextBox()
        Me.前付加TextBox = New System.Windows.Forms.TextBox()
        Me.番号書式ComboBox = New System.Windows.Forms.ComboBox()
        Me.移動フォルダComboBox = New System.Windows.Forms.ComboBox()
        Me.TextBox監視フォルダ = New System.Windows.Forms.TextBox()
        Me.番号TextBox = New System.Windows.Forms.TextBox()
        Me.記号基礎Button = New System.Windows.Forms.Button()
        Me.記号RadioButton = New System.Windows.Forms.RadioButton()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.NotifyFilter = CType(System.IO.NotifyFilters.FileName, System.IO.NotifyFilters)
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'Button監視フォルダ
        '
        Me.Button監視フォルダ.BackColor = System.Drawing.Color.LightCyan
        Me.Button監視フォルダ.FlatAppearance.BorderColor = System.Drawing.Color.Yellow
        Me.Button監視フォルダ.FlatAppearance.BorderSize = 0
        Me.Button監視フォルダ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button監視フォルダ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button監視フォルダ.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button監視フォルダ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button監視フォルダ.Location = New System.Drawing.Point(8, 34)
        Me.Button監視フォルダ.Margin = New System.Windows.Forms.Padding(4)
        Me.Button監視フォルダ.Name = "Button監視フォルダ"
        Me.Button監視フォルダ.Size = New System.Drawing.Size(104, 29)
        Me.Button監視フォルダ.TabIndex = 2
        Me.Button監視フォルダ.Text = "監視フォルダ:"
        Me.Button監視フォルダ.UseVisualStyleBackColor = False
        '
        'Button移動フォルダ
        '
        Me.Button移動フォルダ.BackColor = System.Drawing.Color.LightCyan
        Me.Button移動フォルダ.FlatAppearance.BorderColor = System.Drawing.Color.Yellow
        Me.Button移動フォルダ.FlatAppearance.BorderSize = 0
        Me.Button移動フォルダ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button移動フォルダ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button移動フォルダ.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button移動フォルダ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button移動フォルダ.Location = New System.Drawing.Point(8, 84)
        Me.Button移動フォルダ.Margin = New System.Windows.Forms.Padding(4)
        Me.Button移動フォルダ.Name = "Button移動フォルダ"
        Me.Button移動フォルダ.Size = New System.Drawing.Size(104, 29)
        Me.Button移動フォルダ.TabIndex = 3
        Me.Button移動フォルダ.Text = "移動フォルダ:"
        Me.Button移動フォルダ.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'TextBoxFileName
        '
        Me.TextBoxFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxFileName.Location = New System.Drawing.Point(520, 160)
        Me.TextBoxFileName.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFileName.Name = "TextBoxFileName"
        Me.TextBoxFileName.Size = New System.Drawing.Size(204, 30)
        Me.TextBoxFileName.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Teal
        Me.Label3.Location = New System.Drawing.Point(416, 160)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 19)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "移動ファイル名:"
        '
        'Button参照
        '
        Me.Button参照.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button参照.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button参照.Location = New System.Drawing.Point(674, 34)
        Me.Button参照.Margin = New System.Windows.Forms.Padding(4)
        Me.Button参照.Name = "Button参照"
        Me.Button参照.Size = New System.Drawing.Size(50, 29)
        Me.Button参照.TabIndex = 14
        Me.Button参照.Text = "参照"
        Me.Button参照.UseVisualStyleBackColor = True
        '
        'Button参照2
        '
        Me.Button参照2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button参照2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button参照2.Location = New System.Drawing.Point(675, 84)
        Me.Button参照2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button参照2.Name = "Button参照2"
        Me.Button参照2.Size = New System.Drawing.Size(50, 29)
        Me.Button参照2.TabIndex = 15
        Me.Button参照2.Text = "参照(&F)"
        Me.Button参照2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Teal
        Me.Label6.Location = New System.Drawing.Point(56, 8)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(605, 19)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "監視フォルダにファイルが作成されるとそのファイル名を連番化して移動フォルダにファイルを移動させます。"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(136, 48)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 28)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ButtonPlus
        '
        Me.ButtonPlus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPlus.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonPlus.Location = New System.Drawing.Point(643, 84)
        Me.ButtonPlus.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonPlus.Name = "ButtonPlus"
        Me.ButtonPlus.Size = New System.Drawing.Size(32, 28)
        Me.ButtonPlus.TabIndex = 18
        Me.ButtonPlus.Text = "+"
        Me.ButtonPlus.UseVisualStyleBackColor = True
        Me.ButtonPlus.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Teal
        Me.Label7.Location = New System.Drawing.Point(472, 124)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 23)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "付加:"
        '
        '設定Button
        '
        Me.設定Button.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.設定Button.Location = New System.Drawing.Point(8, 140)
        Me.設定Button.Margin = New System.Windows.Forms.Padding(4)
        Me.設定Button.Name = "設定Button"
        Me.設定Button.Size = New System.Drawing.Size(56, 30)
        Me.設定Button.TabIndex = 22
        Me.設定Button.Text = "設定"
        Me.設定Button.UseVisualStyleBackColor = True
        '
        'フォルダ登録Button
        '
        Me.フォルダ登録Button.Font = New System.Drawing.Font("Meiryo UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.フォルダ登録Button.Location = New System.Drawing.Point(312, 108)
        Me.フォルダ登録Button.Margin = New System.Windows.Forms.Padding(4)
        Me.フォルダ登録Button.Name = "フォルダ登録Button"
        Me.フォルダ登録Button.Size = New System.Drawing.Size(87, 32)
        Me.フォルダ登録Button.TabIndex = 24
        Me.フォルダ登録Button.Text = "フォルダ登録"
        Me.フォルダ登録Button.UseVisualStyleBackColor = True
        Me.フォルダ登録Button.Visible = False
        '
        '前記号Button
        '
        Me.前記号Button.Location = New System.Drawing.Point(152, 20)
        Me.前記号Button.Name = "前記号Button"
        Me.前記号Button.Size = New System.Drawing.Size(24, 28)
        Me.前記号Button.TabIndex = 27
        Me.前記号Button.Text = "◀"
        Me.前記号Button.UseVisualStyleBackColor = True
        Me.前記号Button.Visible = False
        '
        '次記号Button
        '
        Me.次記号Button.Location = New System.Drawing.Point(176, 20)
        Me.次記号Button.Name = "次記号Button"
        Me.次記号Button.Size = New System.Drawing.Size(24, 28)
        Me.次記号Button.TabIndex = 28
        Me.次記号Button.Text = "▶"
        Me.次記号Button.UseVisualStyleBackColor = True
        Me.次記号Button.Visible = False
        '
        '番号RadioButton
        '
        Me.番号RadioButton.AutoSize = True
        Me.番号RadioButton.Checked = True
        Me.番号RadioButton.ForeColor = System.Drawing.Color.Teal
        Me.番号RadioButton.Location = New System.Drawing.Point(16, 48)
        Me.番号RadioButton.Name = "番号RadioButton"
        Me.番号RadioButton.Size = New System.Drawing.Size(66, 23)
        Me.番号RadioButton.TabIndex = 30
        Me.番号RadioButton.TabStop = True
        Me.番号RadioButton.Text = "番号:"
        Me.番号RadioButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.数字次Button)
        Me.GroupBox1.Controls.Add(Me.番号TextBox)
        Me.GroupBox1.Controls.Add(Me.数字前Button)
        Me.GroupBox1.Controls.Add(Me.記号基礎Button)
        Me.GroupBox1.Controls.Add(Me.番号RadioButton)
        Me.GroupBox1.Controls.Add(Me.記号RadioButton)
        Me.GroupBox1.Controls.Add(Me.記号ComboBox)
        Me.GroupBox1.Controls.Add(Me.次記号Button)
        Me.GroupBox1.Controls.Add(Me.前記号Button)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(72, 108)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 84)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        '
        '数字次Button
        '
        Me.数字次Button.Location = New System.Drawing.Point(184, 48)
        Me.数字次Button.Name = "数字次Button"
        Me.数字次Button.Size = New System.Drawing.Size(24, 28)
        Me.数字次Button.TabIndex = 34
        Me.数字次Button.Text = "▶"
        Me.数字次Button.UseVisualStyleBackColor = True
        Me.数字次Button.Visible = False
        '
        '数字前Button
        '
        Me.数字前Button.Location = New System.Drawing.Point(160, 48)
        Me.数字前Button.Name = "数字前Button"
        Me.数字前Button.Size = New System.Drawing.Size(24, 28)
        Me.数字前Button.TabIndex = 33
        Me.数字前Button.Text = "◀"
        Me.数字前Button.UseVisualStyleBackColor = True
        Me.数字前Button.Visible = False
        '
        '記号ComboBox
        '
        Me.記号ComboBox.Font = New System.Drawing.Font("ＭＳ 明朝", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.記号ComboBox.FormattingEnabled = True
        Me.記号ComboBox.Items.AddRange(New Object() {"A", "a", "Ａ", "ａ", "ｱ", "ア", "あ", "①", "⑴", "⒈", "⒜", "Ⓐ", "ⓐ"})
        Me.記号ComboBox.Location = New System.Drawing.Point(80, 20)
        Me.記号ComboBox.Name = "記号ComboBox"
        Me.記号ComboBox.Size = New System.Drawing.Size(48, 26)
        Me.記号ComboBox.TabIndex = 25
        Me.記号ComboBox.Text = "a"
        Me.記号ComboBox.Visible = False
        '
        '番号書式Label
        '
        Me.番号書式Label.AutoSize = True
        Me.番号書式Label.Font = New System.Drawing.Font("Meiryo UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.番号書式Label.ForeColor = System.Drawing.Color.Teal
        Me.番号書式Label.Location = New System.Drawing.Point(296, 160)
        Me.番号書式Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.番号書式Label.Name = "番号書式Label"
        Me.番号書式Label.Size = New System.Drawing.Size(42, 18)
        Me.番号書式Label.TabIndex = 8
        Me.番号書式Label.Text = "書式:"
        '
        '後付加TextBox
        '
        Me.後付加TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.後付加TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.NumberingMove.My.MySettings.Default, "後付加", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.後付加TextBox.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.後付加TextBox.Location = New System.Drawing.Point(672, 120)
        Me.後付加TextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.後付加TextBox.Name = "後付加TextBox"
        Me.後付加TextBox.Size = New System.Drawing.Size(51, 30)
        Me.後付加TextBox.TabIndex = 32
        Me.後付加TextBox.Text = Global.NumberingMove.My.MySettings.Default.後付加
        '
        '前付加TextBox
        '
        Me.前付加TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.NumberingMove.My.MySettings.Default, "前付加", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.前付加TextBox.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.前付加TextBox.Location = New System.Drawing.Point(520, 120)
        Me.前付加TextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.前付加TextBox.Name = "前付加TextBox"
        Me.前付加TextBox.Size = New System.Drawing.Size(144, 30)
        Me.前付加TextBox.TabIndex = 19
        Me.前付加TextBox.Text = Global.NumberingMove.My.MySettings.Default.前付加
        '
        '番号書式ComboBox
        '
        Me.番号書式ComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.NumberingMove.My.MySettings.Default, "書式", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.番号書式ComboBox.DisplayMember = "00"
        Me.番号書式ComboBox.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.番号書式ComboBox.FormattingEnabled = True
        Me.番号書式ComboBox.Items.AddRange(New Object() {"0", "00", "000", "0000"})
        Me.番号書式ComboBox.Location = New System.Drawing.Point(336, 156)
        Me.番号書式ComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.番号書式ComboBox.Name = "番号書式ComboBox"
        Me.番号書式ComboBox.Size = New System.Drawing.Size(56, 27)
        Me.番号書式ComboBox.TabIndex = 6
        Me.番号書式ComboBox.Text = Global.NumberingMove.My.MySettings.Default.書式
        Me.番号書式ComboBox.ValueMember = "00"
        '
        '移動フォルダComboBox
        '
        Me.移動フォルダComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.移動フォルダComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.NumberingMove.My.MySettings.Default, "移動フォルダ", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.移動フォルダComboBox.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.移動フォルダComboBox.FormattingEnabled = True
        Me.移動フォルダComboBox.Location = New System.Drawing.Point(112, 84)
        Me.移動フォルダComboBox.Name = "移動フォルダComboBox"
        Me.移動フォルダComboBox.Size = New System.Drawing.Size(563, 27)
        Me.移動フォルダComboBox.TabIndex = 23
        Me.移動フォルダComboBox.Text = Global.NumberingMove.My.MySettings.Default.移動フォルダ
        '
        'TextBox監視フォルダ
        '
        Me.TextBox監視フォルダ.AllowDrop = True
        Me.TextBox監視フォルダ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox監視フォルダ.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.NumberingMove.My.MySettings.Default, "監視フォルダ", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox監視フォルダ.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox監視フォルダ.Location = New System.Drawing.Point(112, 35)
        Me.TextBox監視フォルダ.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox監視フォルダ.Name = "TextBox監視フォルダ"
        Me.TextBox監視フォルダ.Size = New System.Drawing.Size(562, 27)
        Me.TextBox監視フォルダ.TabIndex = 1
        Me.TextBox監視フォルダ.TabStop = False
        Me.TextBox監視フォルダ.Text = Global.NumberingMove.My.MySettings.Default.監視フォルダ
        '
        '番号TextBox
        '
        Me.番号TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.NumberingMove.My.MySettings.Default, "番号", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.番号TextBox.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.番号TextBox.Location = New System.Drawing.Point(80, 48)
        Me.番号TextBox.Name = "番号TextBox"
        Me.番号TextBox.Size = New System.Drawing.Size(56, 27)
        Me.番号TextBox.TabIndex = 32
        Me.番号TextBox.Text = Global.NumberingMove.My.MySettings.Default.番号
        '
        '記号基礎Button
        '
        Me.記号基礎Button.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.NumberingMove.My.MySettings.Default, "記号", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.記号基礎Button.Location = New System.Drawing.Point(128, 20)
        Me.記号基礎Button.Name = "記号基礎Button"
        Me.記号基礎Button.Size = New System.Drawing.Size(24, 28)
        Me.記号基礎Button.TabIndex = 31
        Me.記号基礎Button.Text = Global.NumberingMove.My.MySettings.Default.記号
        Me.記号基礎Button.UseVisualStyleBackColor = True
        Me.記号基礎Button.Visible = False
        '
        '記号RadioButton
        '
        Me.記号RadioButton.AutoSize = True
        Me.記号RadioButton.Checked = Global.NumberingMove.My.MySettings.Default.is記号
        Me.記号RadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.NumberingMove.My.MySettings.Default, "is記号", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.記号RadioButton.ForeColor = System.Drawing.Color.Teal
        Me.記号RadioButton.Location = New System.Drawing.Point(16, 20)
        Me.記号RadioButton.Name = "記号RadioButton"
        Me.記号RadioButton.Size = New System.Drawing.Size(66, 23)
        Me.記号RadioButton.TabIndex = 29
        Me.記号RadioButton.Text = "記号:"
        Me.記号RadioButton.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.LightCyan
        Me.ClientSize = New System.Drawing.Size(734, 195)
        Me.Controls.Add(Me.後付加TextBox)
        Me.Controls.Add(Me.ButtonPlus)
        Me.Controls.Add(Me.前付加TextBox)
        Me.Controls.Add(Me.TextBoxFileName)
        Me.Controls.Add(Me.番号書式ComboBox)
        Me.Controls.Add(Me.フォルダ登録Button)
        Me.Controls.Add(Me.移動フォルダComboBox)
        Me.Controls.Add(Me.設定Button)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button参照2)
        Me.Controls.Add(Me.Button参照)
        Me.Controls.Add(Me.番号書式Label)
        Me.Controls.Add(Me.Button移動フォルダ)
        Me.Controls.Add(Me.Button監視フォルダ)
        Me.Controls.Add(Me.TextBox監視フォルダ)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "NumberingMove"
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox監視フォルダ As TextBox
    Friend WithEvents FileSystemWatcher1 As IO.FileSystemWatcher
    Friend WithEvents Button監視フォルダ As Button
    Friend WithEvents Button移動フォルダ As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBoxFileName As TextBox
    Friend WithEvents Button参照2 As Button
    Friend WithEvents Button参照 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents ButtonPlus As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents 前付加TextBox As TextBox
    Friend WithEvents 設定Button As Button
    Friend WithEvents 移動フォルダComboBox As ComboBox
    Friend WithEvents フォルダ登録Button As Button
    Friend WithEvents 番号RadioButton As RadioButton
    Friend WithEvents 記号RadioButton As RadioButton
    Friend WithEvents 次記号Button As Button
    Friend WithEvents 前記号Button As Button
    Friend WithEvents 記号ComboBox As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents 番号書式ComboBox As ComboBox
    Friend WithEvents 番号書式Label As Label
    Friend WithEvents 記号基礎Button As Button
    Friend WithEvents 数字次Button As Button
    Friend WithEvents 番号TextBox As TextBox
    Friend WithEvents 数字前Button As Button
    Friend WithEvents 後付加TextBox As TextBox
End Class
