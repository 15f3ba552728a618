Imports ClassFolderSelect

''' <summary>ClassFolderSelect's jobs, its Form shown with ShowDialog as a caller shows it.</summary>
Public Class FolderSelectTests
    ''' <summary>
    ''' The folder the dialog is expected to fall back to when the given path does not exist, and
    ''' the folder that the drive list's マイドキュメント entry leads to.
    ''' </summary>
    Private Shared ReadOnly マイドキュメント As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

    ''' <summary>Shows the dialog at 開始 and runs 操作 on it; the windows it opens go to 他, or are closed.</summary>
    Private Shared Function 選ぶ(開始 As String, 操作 As Action(Of ClassFolderSelect.Form), Optional 他 As Action(Of Windows.Forms.Form) = Nothing) As ClassFolderSelect.Form
        ' SelectedPath is set before ShowDialog, as Program.vb does with its argument, so the
        ' dialog opens at 開始.
        Dim f As New ClassFolderSelect.Form With {.SelectedPath = 開始}
        応答して(Sub() f.ShowDialog(),
                 Sub(d)
                     ' 応答して hands over every modal window it sees, the dialog included; only the
                     ' dialog gets 操作, so Key処理 calls run inside its own message loop while
                     ' ShowDialog is still blocking.
                     If d Is f Then
                         操作(f)
                     ElseIf 他 IsNot Nothing Then
                         他(d)
                     Else
                         ' With no 他, any other window is closed, so a stray modal box cannot keep
                         ' ShowDialog from returning.
                         d.Close()
                     End If
                 End Sub)
        ' Returned after ShowDialog has returned, so callers read IsOk and SelectedPath as a
        ' caller of the dialog would.
        Return f
    End Function

    ''' <summary>
    ''' 部品 searches all child controls and requires exactly one match, so a renamed or duplicated
    ''' list makes the test throw here.
    ''' </summary>
    Private Shared Function リスト(f As ClassFolderSelect.Form) As ListBox
        Return CType(部品(f, "ListBoxフォルダ"), ListBox)
    End Function

    ''' <summary>
    ''' Key処理 is called directly with these arguments, so no focus or real keyboard input is needed.
    ''' </summary>
    Private Shared Function キー(k As Keys) As KeyEventArgs
        Return New KeyEventArgs(k)
    End Function

    ''' <summary>
    ''' A new random folder under the temp path each call, so tests never see each other's
    ''' subfolders; with no names it stays empty.
    ''' </summary>
    Private Shared Function フォルダ(ParamArray 子 As String()) As String
        Dim 親 = 一時フォルダ()
        For Each n In 子
            Directory.CreateDirectory(Path.Combine(親, n))
        Next
        Return 親
    End Function

    <Fact>
    Sub フォルダ指定_下へ入り上へ戻ってCtrlSで決める()
        ' Because of ".h", the list checked below holds only a and b: the dot-named folder is
        ' expected to be left out.
        Dim 親 = フォルダ("b", "a", ".h")
        Dim 一覧 As String() = Nothing, 表示 As String = Nothing, 入った As String = Nothing, 戻り As Object = Nothing
        ' Enter on a goes into it, Back returns to the parent with a still selected, and Ctrl+S
        ' accepts the parent.
        Dim f = 選ぶ(親, Sub(c)
                            一覧 = リスト(c).Items.Cast(Of String)().OrderBy(Function(n) n).ToArray()
                            表示 = Application.OpenForms.OfType(Of FormFolder_Path表示)().Last().ButtonPath.Text
                            リスト(c).SelectedItem = "a"
                            c.Key処理(キー(Keys.Enter))
                            入った = c.SelectedPath
                            c.Key処理(キー(Keys.Back))
                            戻り = リスト(c).SelectedItem
                            c.Key処理(キー(Keys.Control Or Keys.S))
                        End Sub)
        Assert.Equal({"a", "b"}, 一覧)
        ' Last() takes the most recently opened path form, which shows the current folder after an
        ' arrow.
        Assert.Equal("⇦ " & 親, 表示)
        Assert.Equal({Path.Combine(親, "a"), "a"}, {入った, 戻り})
        Assert.True(f.IsOk)
        Assert.Equal(親, f.SelectedPath)
        ' The path form must be hidden along with the dialog once it closes.
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Windows.Forms.Form)(), Function(x) x.Visible)
    End Sub

    <Fact>
    Sub フォルダ指定_無いフォルダはマイドキュメントから始めEscで取り消す()
        Dim 始め As String = Nothing
        Dim f = 選ぶ("/no/such", Sub(c)
                                    始め = c.SelectedPath
                                    c.Key処理(キー(Keys.Escape))
                                End Sub)
        Assert.Equal(マイドキュメント, 始め)
        Assert.False(f.IsOk)
    End Sub

    ''' <summary>
    ''' The parent button at the documents folder is expected to open exactly one drive list,
    ''' counted in 他, which closes every window so Escape can end the dialog.
    ''' </summary>
    <Fact>
    Sub フォルダ指定_特殊フォルダから親へ上がるとドライブ一覧を開く()
        Dim 開いた = 0
        選ぶ(マイドキュメント, Sub(c)
                                  押す(c, "Button親")
                                  c.Key処理(キー(Keys.Escape))
                              End Sub,
             Sub(d)
                 If TypeOf d Is FormFolder_Drive Then 開いた += 1
                 d.Close()
             End Sub)
        Assert.Equal(1, 開いた)
    End Sub

    <Fact>
    Sub ドライブ一覧_特殊フォルダを選ぶとそこへ移る()
        Dim 項目 As String() = Nothing, 文字の後 As String = Nothing
        Dim f = 選ぶ(フォルダ(), Sub(c)
                                   ' Home opens the drive list, answered in 他 below; Ctrl+S then
                                   ' accepts the folder that list moved to.
                                   c.Key処理(キー(Keys.Home))
                                   c.Key処理(キー(Keys.Control Or Keys.S))
                               End Sub,
                     Sub(d)
                         If TypeOf d Is FormFolder_Drive Then
                             Dim lb = CType(部品(d, "ListBox_drive"), ListBox)
                             項目 = lb.Items.Cast(Of String)().Take(3).ToArray()
                             lb.Focus()
                             ' A letter that matches nothing does not make a later move choose.
                             呼ぶ(lb, "OnKeyPress", New KeyPressEventArgs("q"c))
                             呼ぶ(lb, "OnKeyUp", New KeyEventArgs(Keys.Q))
                             ' After a letter that matched nothing, a selection change alone
                             ' leaves 結果path empty, as checked below.
                             lb.SelectedIndex = 2
                             文字の後 = CType(d, FormFolder_Drive).結果path
                             ' Index 1 is マイドキュメント, so Enter on it moves the dialog there.
                             lb.SelectedIndex = 1
                             呼ぶ(lb, "OnKeyPress", New KeyPressEventArgs(ControlChars.Cr))
                         Else
                             d.Close()
                         End If
                     End Sub)
        Assert.Equal({"デスクトップ", "マイドキュメント", "マイピクチャ"}, 項目)
        Assert.Equal("", 文字の後)
        Assert.Equal(マイドキュメント, f.SelectedPath)
    End Sub

    <Fact>
    Sub 特殊フォルダ処理_パスと名前を互いに引き知らないものは空()
        Dim t As New FormFolder_Drive.特殊フォルダ処理
        Assert.Equal("マイピクチャ", t.PathToName(Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)))
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), t.NameToPath("デスクトップ"))
        ' An unknown path or name gives an empty string.
        Assert.Equal({"", ""}, {t.PathToName("/x"), t.NameToPath("x")})
    End Sub

    <Fact>
    Sub 新規フォルダ_名前を入れるとその場に作って一覧に出す()
        Dim 親 = フォルダ()
        Dim 一覧 As String() = Nothing
        選ぶ(親, Sub(c)
                     ' PerformClick returns only after the modal Form名前入力 answered in 他 has
                     ' closed, so 一覧 is read after the folder was made.
                     c.新規フォルダ作成ToolStripMenuItem1.PerformClick()
                     一覧 = リスト(c).Items.Cast(Of String)().ToArray()
                     c.Key処理(キー(Keys.Escape))
                 End Sub,
             Sub(d)
                 If TypeOf d Is Form名前入力 Then
                     部品(d, "TextBox1").Text = "新"
                     押す(d, "ButtonOK")
                 Else
                     d.Close()
                 End If
             End Sub)
        Assert.True(Directory.Exists(Path.Combine(親, "新")))
        Assert.Equal({"新"}, 一覧)
    End Sub

    <Fact>
    Sub フォルダブラウザ_選んだフォルダでそのまま決める()
        Dim 親 = フォルダ()
        ' Ctrl+F opens a folder browser; answering it with OK accepts the dialog at the folder it
        ' was on.
        Dim f = 選ぶ(親, Sub(c) c.Key処理(キー(Keys.Control Or Keys.F)), Sub(d) d.DialogResult = DialogResult.OK)
        Assert.True(f.IsOk)
        Assert.Equal(親, f.SelectedPath)
    End Sub

    <Fact>
    Sub エクスプローラで開く_開けないときはそのパスを示す()
        Dim 親 = フォルダ()
        選ぶ(親, Sub(c)
                     c.エクスプローラ_ToolStripMenuItem1.PerformClick()
                     c.Key処理(キー(Keys.Escape))
                 End Sub)
        ' 出た窓 holds the texts that the last 応答して call recorded; the message is expected to begin
        ' with the path and a line break.
        Assert.Contains(出た窓, Function(m) m.StartsWith(親 & vbCrLf))
    End Sub

    <Fact>
    Sub ポインタ_選択はポインタに従いキーで動くとポインタが付いてくる()
        Dim 選択 = -1, 位置 As Point, 期待 As Point
        選ぶ(フォルダ("a", "b", "c"), Sub(c)
                                          Dim lb = リスト(c)
                                          ' The real pointer moves over the second item (y is one
                                          ' item height plus 5), and MouseMove there selects index
                                          ' 1.
                                          Cursor.Position = lb.PointToScreen(New Point(10, lb.ItemHeight + 5))
                                          呼ぶ(lb, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 10, lb.ItemHeight + 5, 0))
                                          選択 = lb.SelectedIndex
                                          c.Key処理(キー(Keys.Down))
                                          lb.SelectedIndex = 2
                                          位置 = Cursor.Position
                                          期待 = c.PointToScreen(New Point(lb.Width \ 2, lb.Top + CInt(2.5 * lb.ItemHeight)))
                                          c.Key処理(キー(Keys.Escape))
                                      End Sub)
        Assert.Equal(1, 選択)
        ' One pixel either way is accepted.
        Assert.InRange(位置.X, 期待.X - 1, 期待.X + 1)
        Assert.InRange(位置.Y, 期待.Y - 1, 期待.Y + 1)
    End Sub
End Class
