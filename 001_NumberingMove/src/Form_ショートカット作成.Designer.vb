<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_ショートカット作成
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_ショートカット作成))
        Me.Button_ショート作成 = New System.Windows.Forms.Button
        Me.Button_Help = New System.Windows.Forms.Button
        Me.TextBox作成ファイル名 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Buttonショートカットの保存フォルダ = New System.Windows.Forms.Button
        Me.Button参照1 = New System.Windows.Forms.Button
        Me.Button_bat作成 = New System.Windows.Forms.Button
        Me.ComboBox保存フォルダ = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'Button_ショート作成
        '
        resources.ApplyResources(Me.Button_ショート作成, "Button_ショート作成")
        Me.Button_ショート作成.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button_ショート作成.Name = "Button_ショート作成"
        Me.Button_ショート作成.UseVisualStyleBackColor = False
        '
        'Button_Help
        '
        Me.Button_Help.FlatAppearance.BorderSize = 0
        Me.Button_Help.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        resources.ApplyResources(Me.Button_Help, "Button_Help")
        Me.Button_Help.Name = "Button_Help"
        Me.Button_Help.UseVisualStyleBackColor = True
        '
        'TextBox作成ファイル名
        '
        resources.ApplyResources(Me.TextBox作成ファイル名, "TextBox作成ファイル名")
        Me.TextBox作成ファイル名.ForeColor = System.Drawing.Color.Black
        Me.TextBox作成ファイル名.Name = "TextBox作成ファイル名"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'Buttonショートカットの保存フォルダ
        '
        Me.Buttonショートカットの保存フォルダ.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Buttonショートカットの保存フォルダ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.Buttonショートカットの保存フォルダ, "Buttonショートカットの保存フォルダ")
        Me.Buttonショートカットの保存フォルダ.ForeColor = System.Drawing.Color.Blue
        Me.Buttonショートカットの保存フォルダ.Name = "Buttonショートカットの保存フォルダ"
        Me.Buttonショートカットの保存フォルダ.UseVisualStyleBackColor = True
        '
        'Button参照1
        '
        resources.ApplyResources(Me.Button参照1, "Button参照1")
        Me.Button参照1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button参照1.Name = "Button参照1"
        Me.Button参照1.UseVisualStyleBackColor = False
        '
        'Button_bat作成
        '
        resources.ApplyResources(Me.Button_bat作成, "Button_bat作成")
        Me.Button_bat作成.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button_bat作成.Name = "Button_bat作成"
        Me.Button_bat作成.UseVisualStyleBackColor = False
        '
        'ComboBox保存フォルダ
        '
        resources.ApplyResources(Me.ComboBox保存フォルダ, "ComboBox保存フォルダ")
        Me.ComboBox保存フォルダ.FormattingEnabled = True
        Me.ComboBox保存フォルダ.Name = "ComboBox保存フォルダ"
        '
        'Form_ショートカット作成
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.Controls.Add(Me.ComboBox保存フォルダ)
        Me.Controls.Add(Me.Button_bat作成)
        Me.Controls.Add(Me.Button参照1)
        Me.Controls.Add(Me.Buttonショートカットの保存フォルダ)
        Me.Controls.Add(Me.Button_ショート作成)
        Me.Controls.Add(Me.Button_Help)
        Me.Controls.Add(Me.TextBox作成ファイル名)
        Me.Controls.Add(Me.Label2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_ショートカット作成"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_ショート作成 As System.Windows.Forms.Button
    Friend WithEvents Button_Help As System.Windows.Forms.Button
    Friend WithEvents TextBox作成ファイル名 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Buttonショートカットの保存フォルダ As System.Windows.Forms.Button
    Friend WithEvents Button参照1 As System.Windows.Forms.Button
    Friend WithEvents Button_bat作成 As System.Windows.Forms.Button
    Friend WithEvents ComboBox保存フォルダ As System.Windows.Forms.ComboBox
End Class
