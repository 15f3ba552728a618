<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFolder_Drive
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
        Me.ListBox_drive = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'ListBox_drive
        '
        Me.ListBox_drive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_drive.FormattingEnabled = True
        Me.ListBox_drive.IntegralHeight = False
        Me.ListBox_drive.ItemHeight = 23
        Me.ListBox_drive.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_drive.Name = "ListBox_drive"
        Me.ListBox_drive.Size = New System.Drawing.Size(154, 255)
        Me.ListBox_drive.TabIndex = 1
        '
        'FormFolder_Drive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(154, 255)
        Me.Controls.Add(Me.ListBox_drive)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormFolder_Drive"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ドライブ指定"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox_drive As System.Windows.Forms.ListBox
End Class
