Public Module Module1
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

    ''' <summary>
    ''' Opens the folder dialog at the control with its text as the start folder; OK puts the chosen
    ''' folder into the text.
    ''' </summary>
    Sub フォルダ参照(c As Control)
        Dim f As New Form
        With f
            .SelectedPath = c.Text
            .Location = c.PointToScreen(New Point(0, 0))
            .ShowDialog()
            If .IsOk Then
                c.Text = .SelectedPath
            End If
            .Dispose()
        End With
    End Sub

    Sub Formを画面内に収める(f As Windows.Forms.Form)
        Dim r As Rectangle = Screen.FromControl(f).WorkingArea
        With f
            .Left = Math.Max(r.Left, Math.Min(.Left, r.Right - .Width))
            .Top = Math.Max(r.Top, Math.Min(.Top, r.Bottom - .Height))
        End With
    End Sub

    ''' <summary>
    ''' Each character that a file name may not hold becomes its full-width form: "a/b:c" gives "a／b：c".
    ''' </summary>
    Function 禁止文字を全角化(s As String) As String
        ' Each full-width form lies &HFEE0 above its ASCII character.
        For Each c As Char In "\/:*?""<>|"
            s = s.Replace(c, ChrW(AscW(c) + &HFEE0))
        Next
        Return s
    End Function

    ''' <summary>
    ''' Replaces the file with the text in the system's ANSI code page, without a BOM.
    ''' </summary>
    Sub TextWrite(path As String, text As String)
        IO.File.WriteAllBytes(path, System.Text.Encoding.Default.GetBytes(text))
    End Sub

End Module
