Imports NumberingMove

''' <summary>NumberingMove's jobs, Form1 shown as the program shows it.</summary>
Public Class NumberingMoveTests
    ''' <summary>
    ''' Ordinal order puts ".hidden" before "Thumbs.db" before "b.txt" before "sub", as the expected
    ''' arrays list them.
    ''' </summary>
    Private Shared Function 名前(folder As String) As String()
        Return Directory.GetFileSystemEntries(folder).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray()
    End Function

    ''' <summary>Form1 moving what it sees into 移動 after a 100 ms wait, with 設定 on top.</summary>
    Private Shared Function 移動先で開く(移動 As String, Optional 設定 As Action(Of NumberingMove.My.MySettings) = Nothing) As Form1
        ' 設定 runs last, after the move folder and the 100 ms wait, so a test can override either.
        Return 開く(Sub(s)
                       s.移動フォルダ = 移動
                       s.Wait = "100"
                       設定?.Invoke(s)
                   End Sub)
    End Function

    <Fact>
    Sub 起動_保存設定と移動フォルダリストで開く()
        ' 開く runs inside 応答して, so any modal window shown at startup is closed instead of blocking
        ' the test.
        Dim f As Form1 = Nothing
        応答して(Sub() f = 開く(Sub(s)
                                  ' An empty watch folder is expected to be shown as the desktop
                                  ' folder.
                                  s.監視フォルダ = ""
                                  s.前付加 = "trip"
                              End Sub))
        Try
            Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), 部品(f, "TextBox監視フォルダ").Text)
            ' With default settings the move folder list offers Personal, then MyPictures.
            Assert.Equal({Environment.GetFolderPath(Environment.SpecialFolder.Personal),
                          Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)},
                         CType(部品(f, "移動フォルダComboBox"), ComboBox).Items.Cast(Of String)())
            ' The file name is prefix plus number in the default format: trip and 001.
            Assert.Equal("trip001", 部品(f, "TextBoxFileName").Text)
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub 起動時設定_全初期化が新日付初期化に先立ち日付を前付加にする()
        ' Each call opens Form1 with number 7, reset number 3 and date format yyyy, applies 設定,
        ' and returns the number and prefix shown, closing the form before the next call.
        Dim 開いて番号 = Function(設定 As Action(Of NumberingMove.My.MySettings)) As String()
                         Dim f = 開く(Sub(s)
                                         s.番号 = 7
                                         s.初期化番号 = 3
                                         s.日付書式 = "yyyy"
                                         設定(s)
                                     End Sub)
                         Dim r = {部品(f, "番号TextBox").Text, 部品(f, "前付加TextBox").Text}
                         閉じる(f)
                         Return r
                     End Function
        Dim 年 = Today.ToString("yyyy")
        ' With both reset options on and the run date today, the every-start reset still gives 3,
        ' and the prefix becomes the year.
        Assert.Equal({"3", 年}, 開いて番号(Sub(s)
                                            s.起動時に番号を初期化する = True
                                            s.新日付起動時に番号を初期化する = True
                                            s.実行日 = Today
                                        End Sub))
        ' Only the new-date reset, same day: no reset, so 7 stays, yet the prefix is still the
        ' year.
        Assert.Equal({"7", 年}, 開いて番号(Sub(s)
                                            s.新日付起動時に番号を初期化する = True
                                            s.実行日 = Today
                                        End Sub))
        ' Run date yesterday: the new-date reset fires and the number becomes 3.
        Assert.Equal({"3", 年}, 開いて番号(Sub(s)
                                            s.新日付起動時に番号を初期化する = True
                                            s.実行日 = Today.AddDays(-1)
                                        End Sub))
        ' With no startup option, both the number and the prefix are shown as set.
        Assert.Equal({"7", "pre"}, 開いて番号(Sub(s) s.前付加 = "pre"))
        Assert.Equal({"7", 年}, 開いて番号(Sub(s) s.起動時日付設定 = True))
        ' Opening writes today's date into 実行日.
        Assert.Equal(Today, NumberingMove.My.MySettings.Default.実行日)
    End Sub

    <Fact>
    Sub 監視と移動_新しいファイルを番号名で移動フォルダへ移す()
        Dim 移動 = 一時フォルダ()
        Dim f = 移動先で開く(移動, Sub(s) s.前付加 = "trip")
        Dim 監視 = 部品(f, "TextBox監視フォルダ").Text
        Try
            ' 待つ pumps messages until both files left the watch folder and both arrived, for up to
            ' 10 seconds.
            Dim 出た = 応答して(Sub()
                                File.WriteAllText(Path.Combine(監視, "IMG_1.JPG"), "a")
                                File.WriteAllText(Path.Combine(監視, "b.png"), "b")
                                待つ(Function() 名前(移動).Length = 2 AndAlso 名前(監視).Length = 0)
                            End Sub)
            Assert.Empty(出た)
            ' Files are expected to be named in the order written, each keeping its extension:
            ' IMG_1.JPG becomes trip001.JPG, b.png becomes trip002.png.
            Assert.Equal({"trip001.JPG", "trip002.png"}, 名前(移動))
            Assert.Equal("a", File.ReadAllText(Path.Combine(移動, "trip001.JPG")))
            Assert.Empty(名前(監視))
            ' After two moves the next name shown is number 3.
            Assert.Equal("trip003", 部品(f, "TextBoxFileName").Text)
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub 監視と移動_ThumbsDbと隠しファイルとフォルダと別フォルダの作成は移さない()
        Dim 移動 = 一時フォルダ()
        Dim f = 移動先で開く(移動)
        Dim 監視 = 部品(f, "TextBox監視フォルダ").Text
        Try
            ' Only a.txt is moved; the extra 500 ms gives Thumbs.db, the dot-named file and the
            ' subfolder time to be moved too, if they were going to be.
            Dim 出た = 応答して(Sub()
                                File.WriteAllText(Path.Combine(監視, "Thumbs.db"), "")
                                File.WriteAllText(Path.Combine(監視, ".hidden"), "")
                                Directory.CreateDirectory(Path.Combine(監視, "sub"))
                                File.WriteAllText(Path.Combine(監視, "a.txt"), "")
                                待つ(Function() 名前(移動).Length > 0)
                                待つ(Function() False, 500)
                                部品(f, "TextBox監視フォルダ").Text = 一時フォルダ()
                                ' 監視 still holds the old folder; after the text box points
                                ' elsewhere, a file written there must stay put.
                                File.WriteAllText(Path.Combine(監視, "b.txt"), "")
                                待つ(Function() False, 1000)
                            End Sub)
            Assert.Empty(出た)
            Assert.Equal({"001.txt"}, 名前(移動))
            Assert.Equal({".hidden", "Thumbs.db", "b.txt", "sub"}, 名前(監視))
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub 監視と移動_移動先に同名があれば既存中断で止める()
        Dim 移動 = 一時フォルダ()
        File.WriteAllText(Path.Combine(移動, "001.txt"), "old")
        Dim f = 移動先で開く(移動)
        Dim 監視 = 部品(f, "TextBox監視フォルダ").Text
        Try
            ' a.txt would become 001.txt, which already exists, so one message box naming that
            ' path is expected and nothing is moved.
            Dim 出た = 応答して(Sub()
                                File.WriteAllText(Path.Combine(監視, "a.txt"), "new")
                                待つ(Function() 出た窓.Count > 0)
                            End Sub)
            Assert.Equal({Path.Combine(移動, "001.txt")}, 出た)
            Assert.Equal("old", File.ReadAllText(Path.Combine(移動, "001.txt")))
            Assert.Equal({"a.txt"}, 名前(監視))
            ' The number is not advanced when the move stops.
            Assert.Equal("1", 部品(f, "番号TextBox").Text)

            ' A file that arrives while the box is open is moved after all, and the one stopped stays.
            Dim d = Path.Combine(監視, "d.txt")
            応答して(Sub()
                         File.WriteAllText(Path.Combine(監視, "c.txt"), "c")
                         待つ(Function() 出た窓.Count > 0 AndAlso Not File.Exists(d))
                     End Sub,
                     Sub(box)
                         File.Delete(Path.Combine(移動, "001.txt"))
                         File.WriteAllText(d, "d")
                         待つ(Function() False, 500)
                         box.Close()
                     End Sub)
            ' d.txt took 001.txt; a.txt and c.txt, stopped earlier, stay in the watch folder.
            Assert.Equal({"001.txt"}, 名前(移動))
            Assert.Equal("d", File.ReadAllText(Path.Combine(移動, "001.txt")))
            Assert.Equal({"a.txt", "c.txt"}, 名前(監視))
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub 監視と移動_記号モードでは記号で名付けて記号を進める()
        Dim 移動 = 一時フォルダ()
        ' In symbol mode the file is named after the symbol, あ.txt, and the symbol advances to い.
        Dim f = 移動先で開く(移動, Sub(s)
                                      s.is記号 = True
                                      s.記号 = "あ"
                                  End Sub)
        Try
            File.WriteAllText(Path.Combine(部品(f, "TextBox監視フォルダ").Text, "a.txt"), "")
            Assert.True(待つ(Function() 名前(移動).Length > 0))
            Assert.Equal({"あ.txt"}, 名前(移動))
            Assert.Equal("い", 部品(f, "記号ComboBox").Text)
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub 番号_ボタンと書式で番号と移動ファイル名が変わる()
        ' Next gives trip002; the first format in the list shows the number unpadded, trip2; after
        ' Button1 the name is trip1.
        Dim f = 開く(Sub(s) s.前付加 = "trip")
        Try
            押す(f, "数字次Button")
            Assert.Equal("trip002", 部品(f, "TextBoxFileName").Text)
            CType(部品(f, "番号書式ComboBox"), ComboBox).SelectedIndex = 0
            Assert.Equal("trip2", 部品(f, "TextBoxFileName").Text)
            押す(f, "Button1")
            Assert.Equal("trip1", 部品(f, "TextBoxFileName").Text)
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub 番号_0より下がらず使えない書式では番号のまま()
        Dim f = 開く(Sub(s) s.番号 = 0)
        Try
            押す(f, "数字前Button")
            Assert.Equal("0", 部品(f, "番号TextBox").Text)
            部品(f, "番号書式ComboBox").Text = "x"
            押す(f, "数字次Button")
            ' With the format text x, the name after Next shows the number 1 as it is.
            Assert.Equal("1", 部品(f, "TextBoxFileName").Text)
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub 記号_記号モードで記号を進め基礎記号に戻す()
        Dim f = 開く(Sub(s)
                        s.前付加 = "trip"
                        s.記号 = "A"
                    End Sub)
        Try
            ' Checking the symbol radio button shows the symbol box in place of the number box;
            ' next then previous gives back A, two nexts give C, and the base button returns to A.
            CType(部品(f, "記号RadioButton"), RadioButton).Checked = True
            Assert.True(部品(f, "記号ComboBox").Visible)
            Assert.False(部品(f, "番号TextBox").Visible)
            Assert.Equal("tripA", 部品(f, "TextBoxFileName").Text)
            押す(f, "次記号Button")
            押す(f, "前記号Button")
            Assert.Equal("tripA", 部品(f, "TextBoxFileName").Text)
            押す(f, "次記号Button")
            押す(f, "次記号Button")
            Assert.Equal("tripC", 部品(f, "TextBoxFileName").Text)
            押す(f, "記号基礎Button")
            Assert.Equal("tripA", 部品(f, "TextBoxFileName").Text)
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub 記号変更_かなは清音の順に進む()
        Dim f = 開く()
        Try
            ' Each pair is a symbol and the one expected after it; ぎ advances to く, the plain kana
            ' after き.
            For Each c In {({"A", "B"}), ({"あ", "い"}), ({"ア", "イ"}), ({"ぎ", "く"})}
                部品(f, "記号ComboBox").Text = c(0)
                f.記号変更(1)
                Assert.Equal(c(1), 部品(f, "記号ComboBox").Text)
            Next
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub 移動ファイル名_ファイル名に使えない文字を全角にする()
        Dim f = 開く()
        Try
            部品(f, "前付加TextBox").Text = "a/b:"
            部品(f, "後付加TextBox").Text = "?"
            ' The slash, colon and question mark become full-width forms; 001 comes from the
            ' default number format.
            Assert.Equal("a／b：001？", 部品(f, "TextBoxFileName").Text)
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub プラス_確認して次の番号のフォルダを作り番号を戻す()
        ' The move folder ends in set09, the number is 9 and the reset number is 5.
        Dim 親 = 一時フォルダ()
        Dim f = 開く(Sub(s)
                        s.移動フォルダ = Path.Combine(親, "set09")
                        s.番号 = 9
                        s.初期化番号 = 5
                    End Sub)
        Try
            Assert.True(部品(f, "ButtonPlus").Visible)
            ' Each press shows one confirmation; No leaves the folder and number unchanged.
            Assert.Single(応答して(Sub() 押す(f, "ButtonPlus"), Sub(d) d.DialogResult = DialogResult.No))
            Assert.Equal({Path.Combine(親, "set09"), "9"}, {部品(f, "移動フォルダComboBox").Text, 部品(f, "番号TextBox").Text})
            ' Yes creates set10, moves the folder box there and sets the number back to the reset
            ' number 5.
            Assert.Single(応答して(Sub() 押す(f, "ButtonPlus"), Sub(d) d.DialogResult = DialogResult.Yes))
            Assert.True(Directory.Exists(Path.Combine(親, "set10")))
            Assert.Equal({Path.Combine(親, "set10"), "5"}, {部品(f, "移動フォルダComboBox").Text, 部品(f, "番号TextBox").Text})
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub 数字列分析_最後の数字列を桁を保って一つ進める()
        ' Only the last run of digits is incremented, keeping its width: 09 becomes 10, "p1" is
        ' left alone, 99 grows to 100, and text without digits gives an empty string.
        Assert.Equal("D:\p1\set10", New Form1.数字列分析("D:\p1\set09").NextString())
        Assert.Equal("a100b", New Form1.数字列分析("a99b").NextString())
        Assert.Equal("13", New Form1.数字列分析("12").NextString())
        Assert.Equal("", New Form1.数字列分析("abc").NextString())
    End Sub

    <Fact>
    Sub フォルダを開く_開けないときはそのパスを示す()
        Dim f = 開く(Sub(s) s.移動フォルダ = "no such folder")
        Try
            ' The folder cannot be opened, so exactly one message is expected, beginning with the
            ' path and a line break.
            Dim 出た = 応答して(Sub() 押す(f, "Button移動フォルダ"))
            Assert.StartsWith("no such folder" & vbCrLf, Assert.Single(出た))
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub 参照_フォルダ選択ダイアログで選んだフォルダが入る()
        Dim 親 = 一時フォルダ()
        Directory.CreateDirectory(Path.Combine(親, "sub"))
        Dim f = 開く(Sub(s) s.移動フォルダ = 親)
        Try
            応答して(Sub() 押す(f, "Button参照2"),
                     Sub(d)
                         Dim c = CType(d, ClassFolderSelect.Form)
                         CType(部品(c, "ListBoxフォルダ"), ListBox).SelectedItem = "sub"
                         c.Key処理(New KeyEventArgs(Keys.Enter))
                         c.Key処理(New KeyEventArgs(Keys.Control Or Keys.S))
                     End Sub)
            Assert.Equal(Path.Combine(親, "sub"), 部品(f, "移動フォルダComboBox").Text)
            Assert.True(部品(f, "フォルダ登録Button").Visible)
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub フォルダ登録_確認してリストに加え編集した一覧を選択肢にする()
        Dim f = 開く(Sub(s) s.移動フォルダ = "/x/new")
        Dim 編集前 As String = Nothing
        Try
            部品(f, "フォルダ登録Button").Visible = True
            ' Two windows are expected: a confirmation, answered OK, and the list editor, whose
            ' text ends with /x/new on its own line and is replaced by two lines joined by a bare
            ' LF.
            Dim 出た = 応答して(Sub() 押す(f, "フォルダ登録Button"),
                                Sub(d)
                                    If TypeOf d Is Form_移動フォルダリスト登録 Then
                                        編集前 = 部品(d, "TextBox1").Text
                                        部品(d, "TextBox1").Text = "/x/a" & vbLf & "/x/b"
                                        d.Close()
                                    Else
                                        d.DialogResult = DialogResult.OK
                                    End If
                                End Sub)
            Assert.Equal(2, 出た.Count)
            Assert.EndsWith(vbNewLine & "/x/new" & vbNewLine, 編集前)
            Assert.Equal({"/x/a", "/x/b"}, CType(部品(f, "移動フォルダComboBox"), ComboBox).Items.Cast(Of String)())
            ' The combo offers the two edited entries, and the stored list ends every line, the
            ' last included, with CRLF.
            Assert.Equal("/x/a" & vbCrLf & "/x/b" & vbCrLf, NumberingMove.My.MySettings.Default.移動フォルダリスト)
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub 設定_日付書式をリストで編集し閉じると前付加に日付が入る()
        Dim f = 開く()
        Dim 書式 As String() = Nothing
        Try
            応答して(Sub() 押す(f, "設定Button"),
                     Sub(d)
                         If TypeOf d Is Form_List Then
                             部品(d, "TextBox1").Text = "yyyy" & vbLf & "MM"
                             d.Close()
                         Else
                             押す(d, "Button登録")
                             Dim c = CType(部品(d, "日付書式ComboBox1"), ComboBox)
                             書式 = c.Items.Cast(Of String)().ToArray()
                             c.Text = "yyyy"
                             CType(部品(d, "起動時日付設定CheckBox"), CheckBox).Checked = True
                             CType(部品(d, "初期化番号NumericUpDown1"), NumericUpDown).Value = 4
                             押す(d, "閉じるButton")
                         End If
                     End Sub)
            Assert.Equal({"yyyy", "MM"}, 書式)
            Assert.Equal(Today.ToString("yyyy") & "001", 部品(f, "TextBoxFileName").Text)
            Assert.Equal(4, NumberingMove.My.MySettings.Default.初期化番号)
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub 設定_二つの番号初期化は片方だけが入りそれぞれの設定に書く()
        既定に戻す()
        Dim s = NumberingMove.My.MySettings.Default
        ' Form_設定 is shown on its own, without Form1.
        Dim d As New Form_設定
        d.Show()
        Try
            Dim 毎回 = CType(部品(d, "起動時に番号を初期化するCheckBox1"), CheckBox)
            Dim 新日付 = CType(部品(d, "CheckBox前回実行日と違う時番号初期化"), CheckBox)
            毎回.Focus()
            毎回.Checked = True
            Assert.Equal({True, False}, {s.起動時に番号を初期化する, s.新日付起動時に番号を初期化する})
            新日付.Focus()
            新日付.Checked = True
            ' Checking the new-date box unchecks the every-start box, and each box writes only its
            ' own setting.
            Assert.False(毎回.Checked)
            Assert.Equal({False, True}, {s.起動時に番号を初期化する, s.新日付起動時に番号を初期化する})
        Finally
            閉じる(d)
        End Try
    End Sub

    <Fact>
    Sub ショートカット_batに実行パスと記号モードの起動オプションを書く()
        Dim 保存 = 一時フォルダ()
        ' The bat is expected in the move folder; the typed name a/b becomes a／b.bat.
        Dim f = 開く(Sub(s)
                        s.移動フォルダ = 保存
                        s.is記号 = True
                    End Sub)
        Try
            応答して(Sub() 押す(f, "設定Button"),
                     Sub(d)
                         If TypeOf d Is Form_設定 Then
                             押す(d, "Buttonショートカット作成")
                         ElseIf TypeOf d Is Form_ショートカット作成 Then
                             部品(d, "TextBox作成ファイル名").Text = "a/b"
                             押す(d, "Button_bat作成")
                         Else
                             d.Close()
                         End If
                     End Sub)
            Dim 中身 = File.ReadAllText(Path.Combine(保存, "a／b.bat"))
            ' The bat holds one line: the quoted executable path, a space, the parameters from
            ' パラメータ取得, then CRLF; symbol mode adds /J.
            Assert.Equal("""" & Application.ExecutablePath & """ " & f.パラメータ取得() & vbCrLf, 中身)
            Assert.Contains(" /F""0001"" ", 中身)
            Assert.Contains(" /J""A""", 中身)
        Finally
            閉じる(f)
        End Try
    End Sub

    <Fact>
    Sub ショートカット_無い保存フォルダには作らない()
        Dim d As New Form_ショートカット作成 With {.パラメータ文字列 = ""}
        d.Show()
        Try
            Dim 保存 = Path.Combine(一時フォルダ(), "none")
            d.ComboBox保存フォルダ.Text = 保存
            ' With a missing save folder each button shows one message and creates nothing, and
            ' the form stays open.
            Assert.Equal({"保存フォルダが存在しません", "保存フォルダが存在しません"},
                         応答して(Sub()
                                      押す(d, "Button_bat作成")
                                      押す(d, "Button_ショート作成")
                                  End Sub))
            Assert.True(d.Visible)
            Assert.False(Directory.Exists(保存))
        Finally
            閉じる(d)
        End Try
    End Sub

    <Fact>
    Sub ドロップ_フォルダを落とすと監視フォルダになる()
        Dim f = 開く()
        Try
            Dim 監視 = 部品(f, "TextBox監視フォルダ")
            ' A file list dragged in gets the Copy effect, and dropping it sets the first path as
            ' the watch folder.
            Dim e As New DragEventArgs(New DataObject(DataFormats.FileDrop, {"/x/a", "/x/b"}), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
            呼ぶ(監視, "OnDragEnter", e)
            Assert.Equal(DragDropEffects.Copy, e.Effect)
            呼ぶ(監視, "OnDragDrop", e)
            Assert.Equal("/x/a", 監視.Text)
            Dim t As New DragEventArgs(New DataObject(DataFormats.Text, "x"), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy)
            呼ぶ(監視, "OnDragEnter", t)
            ' Plain text dragged in gets no effect.
            Assert.Equal(DragDropEffects.None, t.Effect)
        Finally
            閉じる(f)
        End Try
    End Sub
End Class
