Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Microsoft.VisualBasic.FileIO

Module Module1
    ''' <summary>
    ''' Moves the pointer to the control's centre.
    ''' </summary>
    Sub マウスカーソル位置指定(c As Control)
        Dim p As Point
        With c
            p.X = .Width / 2
            p.Y = .Height / 2
            p = .PointToScreen(p)
        End With
        マウスカーソル位置指定(p)
    End Sub
    Sub マウスカーソル位置指定(c As Control, 相対位置 As Point)
        Dim P = c.PointToScreen(相対位置)
        マウスカーソル位置指定(P)
    End Sub
    Sub マウスカーソル位置指定(位置 As Point)
        Cursor.Hide()
        Cursor.Position = 位置
        Cursor.Show()
    End Sub

    ''' <summary>
    ''' A failure is shown with the path instead of being thrown to the caller.
    ''' </summary>
    Sub ProcessStart(exePath As String)
        Try
            Process.Start(exePath)
        Catch ex As Exception
            MsgBox(exePath & vbCrLf & ex.Message)
        End Try
    End Sub

End Module
