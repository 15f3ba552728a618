''' <summary>
''' On close, appends CRLF to TextBox1 unless its text already ends with one, so "C:\a" becomes
''' "C:\a" plus CRLF.
''' </summary>
Public Class Form_移動フォルダリスト登録
    Private Sub Form_移動フォルダリスト登録_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If Microsoft.VisualBasic.Right(TextBox1.Text, 2) <> vbCrLf Then
            TextBox1.Text &= vbCrLf
        End If
    End Sub

    Private Sub Form_移動フォルダリスト登録_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
