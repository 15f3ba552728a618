''' <summary>
''' Shows a path on a single button. The button is as wide as its text and at least as wide as the
''' parent form, and the form fits itself to the button. Enter or a click calls the parent's
''' OKclose, and any other key is passed to the parent's Key処理. Hover moves focus here, and leaving
''' returns focus to the parent.
''' </summary>
Public Class FormFolder_Path表示
    Public Form親 As Form

    Private Sub FormFolder_Path表示_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub FormFolder_Path表示_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyData
            Case Keys.Enter
                Form親.OKclose()
            Case Else
                Form親.Key処理(e)
        End Select
    End Sub

    Private Sub ButtonPath_TextChanged(sender As Object, e As EventArgs) Handles ButtonPath.TextChanged
        With ButtonPath
            ' The trailing full-width space adds margin after the text.
            Dim w As Integer = TextRenderer.MeasureText(.Text & "　", .Font).Width
            If Not IsNothing(Form親) Then
                w = Math.Max(w, Form親.ClientSize.Width)
            End If
            ButtonPath.Size = New Size(w, .Height)
            Me.ClientSize = ButtonPath.Size
        End With
    End Sub

    Private Sub ButtonPath_Click(sender As Object, e As EventArgs) Handles ButtonPath.Click
        Form親.OKclose()
    End Sub

    Private Sub ButtonPath_MouseEnter(sender As Object, e As EventArgs) Handles ButtonPath.MouseEnter
        Me.Focus()
    End Sub

    Private Sub ButtonPath_MouseLeave(sender As Object, e As EventArgs) Handles ButtonPath.MouseLeave
        Form親.Focus()
    End Sub
End Class
