' A settings dialog that fills a date-format combo box from a newline-separated saved setting and
' keeps two numbering-reset check boxes from both being checked by the user. It reloads that list
' after a modal list-editing form closes. A public flag records whether the shortcut button,
' rather than the close button, closed the dialog.
Imports System.Windows.Forms
Public Class Form_設定
    Private Sub Form_設定_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call ListSet()
    End Sub
    Private Sub ListSet()
        Dim ARY() As String
        ' Each line of the setting becomes one item, so "a" & vbNewLine & "b" gives two items and
        ' a trailing newline adds an empty item.
        ARY = Split(My.Settings.書式LIST, vbNewLine)

        'リストの項目を削除します。
        With 日付書式ComboBox1
            .Items.Clear()
            For Each 項目 As String In ARY
                .Items.Add(項目)
            Next
        End With
    End Sub
    Private Sub Form_設定_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    End Sub

    Private Sub 起動時に番号を初期化するCheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles 起動時に番号を初期化するCheckBox1.CheckedChanged
        ' The Focused test limits clearing to user clicks, so when the other handler unchecks this
        ' box the change does not cascade back.
        If 起動時に番号を初期化するCheckBox1.Focused = True Then
            If 起動時に番号を初期化するCheckBox1.Checked = True Then
                CheckBox前回実行日と違う時番号初期化.Checked = False
            End If
        End If
    End Sub
    Private Sub CheckBox前回実行日と違う時番号初期化_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox前回実行日と違う時番号初期化.CheckedChanged
        If CheckBox前回実行日と違う時番号初期化.Focused = True Then
            If CheckBox前回実行日と違う時番号初期化.Checked = True Then
                起動時に番号を初期化するCheckBox1.Checked = False
            End If
        End If
    End Sub

    Private Sub 起動時日付設定CheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles 起動時日付設定CheckBox.CheckedChanged

    End Sub

    Private Sub Button登録_Click(sender As System.Object, e As System.EventArgs) Handles Button登録.Click
        Dim frm As New Form_List
        With frm
            .ShowDialog()
            ' The list is rebuilt after the modal dialog returns, so setting changes made there
            ' show up in the combo box.
            Call ListSet()
            .Dispose()
        End With
    End Sub

    Private Sub 閉じるButton_Click(sender As System.Object, e As System.EventArgs) Handles 閉じるButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the shortcut button sets this to True before closing, and it is never reset to False.
    ''' </summary>
    Public ショートカット作成指令 As Boolean = False


    Private Sub Buttonショートカット作成_Click(sender As System.Object, e As System.EventArgs) Handles Buttonショートカット作成.Click
        ショートカット作成指令 = True
        Me.Close()
    End Sub
End Class
