''' <summary>
''' Watches one folder for newly created files and, after a timer delay, copies each file into the
''' chosen destination folder under a generated name, sends the source to the recycle bin and
''' advances the counter. The generated name is prefix plus a formatted number or a single stepped
''' symbol plus suffix. 新規名変更 rebuilds it into TextBoxFileName whenever an input changes, and
''' CopyRtn reads it at copy time. FileSystemWatcher1_Created queues names in FileNames and starts
''' Timer1, and Timer1_Tick drains that queue through CopyRtn. Startup values come from My.Settings
''' and command-line switches, which パラメータ取得 writes back out in the same form.
''' </summary>
Public Class Form1

    '連番リネーム移動 Namingmove2 .net
    Private doDrag処理中 As Boolean
    Private ClipFiles() As String

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Formを画面内に収める(Me)
        ' The folder list is loaded before the arguments are read, so a plain argument can still
        ' replace the combo text afterwards.
        Set移動フォルダリスト()

        If TextBox監視フォルダ.Text = "" Then
            TextBox監視フォルダ.Text = System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.Desktop)
        End If

        Dim ss As String
        Dim s As String
        ' Each argument starting with "/" is a switch: its second character picks the target and
        ' everything from the third character on is the value. For example, "/KC:\in" sets the
        ' watch folder to "C:\in". Unknown letters are ignored, and any argument without "/"
        ' becomes the destination folder.
        For Each ss In My.Application.CommandLineArgs
            If Mid(ss, 1, 1) = "/" Then
                s = Mid(ss, 3)
                Select Case Mid(ss, 2, 1).ToUpper()
                    Case "F"
                        ' The value is four one-character flags; "/F1010" turns on the first and
                        ' third. A shorter value yields "" for the missing positions, which NtoB
                        ' reads as False.
                        My.Settings.起動時日付設定 = NtoB(Mid(s, 1, 1))
                        My.Settings.起動時に番号を初期化する = NtoB(Mid(s, 2, 1))
                        My.Settings.新日付起動時に番号を初期化する = NtoB(Mid(s, 3, 1))
                        My.Settings.is記号 = NtoB(Mid(s, 4, 1))
                    Case "K"
                        TextBox監視フォルダ.Text = s
                    Case "M"
                        前付加TextBox.Text = s
                    Case "U"
                        後付加TextBox.Text = s
                    Case "S"
                        My.Settings.書式 = s
                    Case "H"
                        My.Settings.日付書式 = s
                    Case "J"
                        My.Settings.記号 = s
                    Case Else
                End Select
            Else
                移動フォルダComboBox.Text = ss
            End If
        Next ss

        ' These calls run after the arguments so that the watcher path, the startup flags and the
        ' first generated name all use the final values.
        FileSystemWatch()
        起動時設定()

        新規名変更()
        Button参照2.Select()
    End Sub

    ''' <summary>
    ''' Builds a command line that Form1_Load parses back into the same state. The destination goes
    ''' first without a switch, and the /F flags use the same order that Form1_Load reads. /U is
    ''' written only for a non-empty suffix, and /J only when symbol mode is on.
    ''' </summary>
    Public Function パラメータ取得() As String
        Dim s As String
        s = BtoN(My.Settings.起動時日付設定) +
                BtoN(My.Settings.起動時に番号を初期化する) +
                BtoN(My.Settings.新日付起動時に番号を初期化する)

        s += BtoN(My.Settings.is記号)

        パラメータ取得 = QstrQ(移動フォルダComboBox.Text)
        パラメータ取得 = パラメータ取得 + " /F" + QstrQ(s)
        パラメータ取得 = パラメータ取得 + " /K" + QstrQ(TextBox監視フォルダ.Text)
        パラメータ取得 = パラメータ取得 + " /M" + QstrQ(前付加TextBox.Text)
        パラメータ取得 = パラメータ取得 + " /S" + QstrQ(My.Settings.書式)
        パラメータ取得 = パラメータ取得 + " /H" + QstrQ(My.Settings.日付書式)
        If 後付加TextBox.Text <> "" Then
            パラメータ取得 = パラメータ取得 + " /U" + QstrQ(後付加TextBox.Text)
        End If
        If My.Settings.is記号 Then
            パラメータ取得 = パラメータ取得 + " /J" + QstrQ(My.Settings.記号)
        End If
    End Function

    ''' <summary>
    ''' The quotes keep a path containing spaces as one argument.
    ''' </summary>
    Private Function QstrQ(ByVal str) As String
        Return """" & str & """"
    End Function

    Private Function BtoN(ByVal f As Boolean) As String
        If f Then
            Return "1"
        Else
            Return "0"
        End If
    End Function

    ''' <summary>
    ''' Anything except "1", including "", gives False, so this is the inverse of BtoN.
    ''' </summary>
    Private Function NtoB(ByVal s As String) As Boolean
        If s = "1" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Applies the startup flags; it also runs again after the settings dialog closes. Either date
    ''' flag puts today's date, in 日付書式, into the prefix.
    ''' </summary>
    Private Sub 起動時設定()
        If My.Settings.起動時日付設定 Or My.Settings.新日付起動時に番号を初期化する Then
            前付加TextBox.Text = Now.ToString(My.Settings.日付書式)
        End If
        ' The unconditional reset wins. Otherwise the counter resets only when the date stored at
        ' the last run differs from today; for example, a last run yesterday resets 番号 to 初期化番号.
        If My.Settings.起動時に番号を初期化する Then
            My.Settings.番号 = My.Settings.初期化番号
        ElseIf My.Settings.新日付起動時に番号を初期化する Then
            If My.Settings.実行日 <> Today() Then
                My.Settings.番号 = My.Settings.初期化番号
            End If
        End If
        ' The date is stored on every call, so the next comparison is against this run.
        My.Settings.実行日 = Today()
        記号ComboBox.Text = My.Settings.記号
        番号RadioButton.Checked = Not My.Settings.is記号
        ' CheckedChanged fires only on a change, so visibility is set directly here as well.
        SetVisible()
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Events are stopped before disposal so that no Created handler runs during shutdown.
        FileSystemWatcher1.EnableRaisingEvents = False
        FileSystemWatcher1.Dispose()
        FileSystemWatcher1 = Nothing
    End Sub

    ''' <summary>
    ''' The list is one string with each path ending in vbNewLine. The default holds Documents and
    ''' Pictures, and the empty piece after the final newline is skipped.
    ''' </summary>
    Private Sub Set移動フォルダリスト()
        If My.Settings.移動フォルダリスト = "" Then
            My.Settings.移動フォルダリスト = System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.Personal) & vbNewLine & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.MyPictures) & vbNewLine

        End If
        Dim s() As String
        Dim ss As String
        s = Split(My.Settings.移動フォルダリスト, vbNewLine)
        移動フォルダComboBox.Items.Clear()
        For Each ss In s
            If ss <> "" Then
                移動フォルダComboBox.Items.Add(ss)
            End If
        Next ss


    End Sub

    Private Sub TextBox移動フォルダ_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        移動フォルダComboBox.Text = getDrop(e)
    End Sub

    Private Sub TextBox移動フォルダ_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        DragEnt(e)
    End Sub

    Private Sub TextBox監視フォルダ_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox監視フォルダ.DragDrop
        TextBox監視フォルダ.Text = getDrop(e)
    End Sub

    Private Sub TextBox監視フォルダ_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox監視フォルダ.DragEnter
        DragEnt(e)
    End Sub

    ''' <summary>
    ''' Only the first dropped path is used, and "" is returned when the list is empty.
    ''' </summary>
    Public Function getDrop(ByVal e As System.Windows.Forms.DragEventArgs) As String
        ''ファイル
        Dim files() As String = DirectCast(e.Data.GetData( _
            DataFormats.FileDrop, False), String())
        ''ファイルがある時
        If 0 < files.Length Then
            Return files(0)
        End If
        Return ""
    End Function

    ''' <summary>
    ''' The Copy effect is what allows the drop to happen; any non-file data is refused.
    ''' </summary>
    Public Sub DragEnt(ByVal e As System.Windows.Forms.DragEventArgs)

        ''ファイルがドラッグされている場合
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            ''それ以外は何もしない
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Public Sub FileSystemWatch()

        '監視対象ディレクトリを指定
        Try
            ' Setting Path throws for a folder that does not exist. The error is shown, and the
            ' watcher keeps its previous path.
            FileSystemWatcher1.Path = TextBox監視フォルダ.Text
        Catch ex As Exception
            Beep()
            MsgBox(ex.Message)
        End Try

    End Sub

    Private ショートカット作成中 As Boolean = False

    ''' <summary>
    ''' Filters the events and only queues names; the copy happens later from Timer1_Tick, after the
    ''' Wait delay.
    ''' </summary>
    Private Sub FileSystemWatcher1_Created(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Created

        Dim fullPath As String
        Dim f As String
        ' This flag is set while the shortcut dialog is open, so files created during that time
        ' are ignored.
        If ショートカット作成中 Then
            Exit Sub
        End If
        fullPath = e.FullPath
        f = e.Name
        If f = "Thumbs.db" Then
            Exit Sub '終了
        End If

        ' This is an exact string comparison: a watch text of "C:\in\" never equals
        ' GetDirectoryName's "C:\in", so every event would be skipped.
        If TextBox監視フォルダ.Text <> System.IO.Path.GetDirectoryName(fullPath) Then
            Exit Sub
        End If

        Try
            Dim attribute As System.IO.FileAttributes
            ' GetAttributes throws if the file has already vanished; the Catch reports the error
            ' and skips the file.
            attribute = System.IO.File.GetAttributes(fullPath)

            If (attribute And System.IO.FileAttributes.System) = System.IO.FileAttributes.System Then
                Exit Sub
            End If
            If (attribute And System.IO.FileAttributes.Hidden) = System.IO.FileAttributes.Hidden Then
                Exit Sub
            End If
            If (attribute And System.IO.FileAttributes.Directory) = System.IO.FileAttributes.Directory Then
                Exit Sub
            End If

            FileNames.Add(f)
            ' Wait is parsed with Val, so "500" means 500 ms. An empty value gives 0, which the
            ' timer rejects, and the Catch then reports it.
            Timer1.Interval = Val(My.Settings.Wait)
            Timer1.Start()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub
    Private FileNames As New List(Of String)
    Private Sub FileSystemWatcher1_Deleted(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Deleted
    End Sub

    ''' <summary>
    ''' The counter advances only after a successful copy. Each call therefore reads the
    ''' TextBoxFileName produced after the previous file, so one batch yields consecutive names.
    ''' </summary>
    Public Sub CopyRtn(ByVal fileName As String)

        Dim targetName As String

        Dim f As String
        Dim g As String
        Dim i As Integer

        ' With TextBoxFileName "trip005" and source "IMG_1234.JPG" the target name is "trip005.JPG".
        targetName = TextBoxFileName.Text & System.IO.Path.GetExtension(fileName)

        f = System.IO.Path.Combine(TextBox監視フォルダ.Text, fileName)
        ' The loop polls until the source exists, pumping messages through DoEvents. It gives up
        ' at the 1000th try, so the 100000 bound is never reached.
        For i = 1 To 100000
            If System.IO.File.Exists(f) Then
                Exit For
            End If
            My.Application.DoEvents()
            If i = 1000 Then
                MsgBox("Nofile:" & f)
                Exit Sub
            End If
        Next i
        g = System.IO.Path.Combine(移動フォルダComboBox.Text, targetName)
        ' An existing target stops this file: nothing is copied, the counter is unchanged and the
        ' source stays in the watch folder.
        If System.IO.File.Exists(g) Then
            MessageBox.Show(g, "既存中断", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Try
            My.Computer.FileSystem.CopyFile(f, g, True)
            ' The counter step changes the text that feeds 新規名変更. With prefix "trip", number 5 and
            ' format "000", one file is named "trip005" and the next becomes "trip006".
            If 記号RadioButton.Checked Then
                記号変更(+1)
            Else
                番号TextBox.Text = Val(番号TextBox.Text) + 1
            End If
            Try
                ' The delete happens after the counter has moved, so a failed delete leaves the
                ' source in place while its name has still been used.
                My.Computer.FileSystem.DeleteFile(f, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        ' The batch is taken out of the list before it runs, including names that CopyRtn gives up
        ' on, so a name that Created adds while a message box or DoEvents pumps waits for the next Tick.
        Dim batch As String() = FileNames.ToArray()
        FileNames.Clear()
        For Each f In batch
            CopyRtn(f)
        Next
    End Sub

    Private Sub ComboBox書式_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        新規名変更()
    End Sub

    ''' <summary>
    ''' In number mode the text goes through Val and the format; "7" with "000" gives "007". If
    ''' Format throws, the raw text is used instead. In symbol mode the combo text is used as it is.
    ''' </summary>
    Private Sub 新規名変更()
        Dim num As String
        If 記号RadioButton.Checked Then
            num = 記号ComboBox.Text
        Else
            Try
                num = Format(Val(番号TextBox.Text), 番号書式ComboBox.Text)
            Catch ex As Exception
                num = 番号TextBox.Text
            End Try

        End If
        TextBoxFileName.Text = 禁止文字を全角化(前付加TextBox.Text & num & 後付加TextBox.Text)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        新規名変更()
    End Sub


    Private Sub Button監視フォルダ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button監視フォルダ.Click
        ProcessStart(TextBox監視フォルダ.Text)
    End Sub

    Private Sub Button移動フォルダ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button移動フォルダ.Click
        ProcessStart(移動フォルダComboBox.Text)
    End Sub


    Private Sub Button参照_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button参照.Click
        フォルダ参照(TextBox監視フォルダ)

    End Sub

    Private Sub Button参照2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button参照2.Click
        フォルダ参照(移動フォルダComboBox)
        フォルダ登録Button.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        番号TextBox.Text = 1
    End Sub

    Private Sub ButtonPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPlus.Click
        NextAdress()

    End Sub

    ''' <summary>
    ''' Moves to the next numbered folder only when it already exists or the user agrees to create
    ''' it; in that case the counter is reset to 初期化番号. For example, "D:\photo\trip09" becomes
    ''' "D:\photo\trip10".
    ''' </summary>
    Private Sub NextAdress()
        Dim d As New 数字列分析(移動フォルダComboBox.Text)
        Dim s As String
        s = d.NextString
        If s <> "" Then
            If MakeDir(s) Then
                移動フォルダComboBox.Text = s
                番号TextBox.Text = My.Settings.初期化番号
            End If
        End If
    End Sub

    ''' <summary>
    ''' This only shows the button, narrowing the combo so it ends where the button starts. Nothing
    ''' here hides the button again.
    ''' </summary>
    Private Sub プラスボタンvisible()

        Dim d As New 数字列分析(移動フォルダComboBox.Text)
        Dim s As String
        s = d.NextString
        If s <> "" Then
            ButtonPlus.Visible = True
            移動フォルダComboBox.Width = ButtonPlus.Left - 移動フォルダComboBox.Left
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the folder exists or was just created, and False when the user declines.
    ''' </summary>
    Private Function MakeDir(ByVal path As String) As Boolean

        If System.IO.Directory.Exists(path) Then
            Return True
        End If

        If MessageBox.Show(path & vbCrLf & "のフォルダを作成しますか", "確認",
                      MessageBoxButtons.YesNo,
                      MessageBoxIcon.Question,
                      MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            System.IO.Directory.CreateDirectory(path)
            Return True
        Else
            Return False

        End If
    End Function


    Private Sub TextBox前付加_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 前付加TextBox.TextChanged
        新規名変更()
    End Sub

    ''' <summary>
    ''' 起動時設定 runs again after the dialog so that changed flags apply at once; this can reset the
    ''' counter again. The shortcut is made only after the settings dialog has closed.
    ''' </summary>
    Private Sub 設定Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 設定Button.Click
        Dim foo As New Form_設定
        foo.ShowDialog()
        起動時設定()
        新規名変更()
        If foo.ショートカット作成指令 Then
            ショートカット作成()
        End If
        foo.Dispose()
    End Sub

    Private Sub 登録Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles フォルダ登録Button.Click
        Dim op As String
        Dim foo As Form_移動フォルダリスト登録
        op = 移動フォルダComboBox.Text
        ' The test includes the trailing newline so that it matches a whole stored entry rather
        ' than a shorter path ending inside one.
        If My.Settings.移動フォルダリスト.Contains(op & vbNewLine) = False Then
            If MessageBox.Show(op & vbNewLine & "を移動フォルダ選択リストに登録しますか", "登録確認",
            MessageBoxButtons.OKCancel,
            MessageBoxIcon.Question
            ) = DialogResult.OK Then
                My.Settings.移動フォルダリスト &= op & vbNewLine
            End If
        End If

        foo = New Form_移動フォルダリスト登録()
        foo.ShowDialog()
        foo.Dispose()
        Set移動フォルダリスト()
    End Sub

    Private Sub ショートカット作成()
        Dim foo As Form_ショートカット作成
        ショートカット作成中 = True
        foo = New Form_ショートカット作成()
        foo.パラメータ文字列 = パラメータ取得()
        foo.TextBox作成ファイル名.Text = System.IO.Path.GetFileName(移動フォルダComboBox.Text)
        foo.ComboBox保存フォルダ.Text = 移動フォルダComboBox.Text
        foo.ShowDialog()
        foo.Dispose()
        ショートカット作成中 = False
    End Sub

    Private Sub 移動フォルダComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 移動フォルダComboBox.TextChanged
        ' Focus separates typing by the user from changes made in code, which should not show the
        ' register button.
        If 移動フォルダComboBox.Focused Then
            フォルダ登録Button.Visible = True
        End If
        プラスボタンvisible()

    End Sub

    Private Sub 移動フォルダComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 移動フォルダComboBox.SelectedIndexChanged

    End Sub

    Private Sub 記号RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記号RadioButton.CheckedChanged
        SetVisible()
        新規名変更()

    End Sub

    ''' <summary>
    ''' Shows the symbol controls or the number controls, never both at once.
    ''' </summary>
    Public Sub SetVisible()
        Dim f As Boolean
        f = 記号RadioButton.Checked
        記号ComboBox.Visible = f
        記号基礎Button.Visible = f
        前記号Button.Visible = f
        次記号Button.Visible = f
        f = Not f
        番号TextBox.Visible = f
        番号書式ComboBox.Visible = f
        Button1.Visible = f
        番号書式Label.Visible = f
        数字前Button.Visible = f
        数字次Button.Visible = f
    End Sub

    Private Sub 前記号Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 前記号Button.Click
        記号変更(-1)
    End Sub

    Private Sub 次記号Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 次記号Button.Click
        記号変更(+1)
    End Sub

    ''' <summary>
    ''' Only the first character is kept and stepped by ad code points. Kana are stepped through
    ''' their half-width katakana forms: "か" becomes "ｶ", then "ｷ", then "キ", then "き". A direct +1
    ''' would give "が" instead. Other characters step raw, so "A" becomes "B".
    ''' </summary>
    Public Sub 記号変更(ByVal ad As Integer)
        Dim i As String
        i = Mid(記号ComboBox.Text, 1, 1)
        ' An empty symbol has no code point to step, so it stays empty.
        If i = "" Then Exit Sub
        Select Case i
            Case "あ" To "ん"
                i = StrConv(i, VbStrConv.Katakana)
                i = StrConv(i, VbStrConv.Narrow)
                i = ChrW(AscW(i) + ad)
                i = StrConv(i, VbStrConv.Wide)
                i = StrConv(i, VbStrConv.Hiragana)
            Case "ア" To "ン"
                i = StrConv(i, VbStrConv.Narrow)
                i = ChrW(AscW(i) + ad)
                i = StrConv(i, VbStrConv.Wide)
            Case Else
                i = ChrW(AscW(i) + ad)
        End Select
        記号ComboBox.Text = i
        新規名変更()
    End Sub

    Private Sub 記号ComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記号ComboBox.TextChanged
        新規名変更()
    End Sub

    Private Sub 番号書式ComboBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 番号書式ComboBox.KeyPress
        新規名変更()
    End Sub

    Private Sub 番号書式ComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 番号書式ComboBox.TextChanged

    End Sub

    Private Sub 番号書式ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 番号書式ComboBox.SelectedIndexChanged
        新規名変更()
    End Sub

    Private Sub 番号書式ComboBox_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 番号書式ComboBox.TextUpdate

    End Sub

    ''' <summary>
    ''' Selecting a list item stores it as the base button's caption; clicking that button restores
    ''' the symbol.
    ''' </summary>
    Private Sub 記号ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記号ComboBox.SelectedIndexChanged
        記号基礎Button.Text = 記号ComboBox.Text
    End Sub

    Private Sub 記号基礎Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記号基礎Button.Click
        記号ComboBox.Text = 記号基礎Button.Text
        新規名変更()
    End Sub

    Private Sub 番号RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 番号RadioButton.CheckedChanged

    End Sub

    Private Sub 数字次Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数字次Button.Click
        番号更新(1)
    End Sub

    ''' <summary>
    ''' Val makes non-numeric text 0, and the result is clamped so it never goes below 0.
    ''' </summary>
    Public Sub 番号更新(ByVal ad As Integer)
        Dim i As Integer
        i = Val(番号TextBox.Text) + ad
        If i < 0 Then
            i = 0
        End If
        番号TextBox.Text = i.ToString
    End Sub

    Private Sub 数字前Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数字前Button.Click
        番号更新(-1)
    End Sub

    Private Sub 番号TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 番号TextBox.TextChanged
        新規名変更()
    End Sub

    Private Sub 後付加TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 後付加TextBox.TextChanged
        新規名変更()
    End Sub

    ''' <summary>
    ''' Splits a string into the text before its last run of digits, the digits themselves and the
    ''' text after them, so that NextString can increment the number.
    ''' </summary>
    Public Class 数字列分析
        Private 前文字列 As String
        Private 後文字列 As String
        Private 数字列 As String

        Public Sub New(ByVal s As String)
            Dim flg As Boolean = False
            Dim kyoku As Integer = 1
            Dim kounum As Integer
            Dim c As Char
            前文字列 = ""
            後文字列 = ""
            数字列 = ""
            ' Scanning runs from the end. For "trip09x", i=6 finds "9" and sets kounum to 7. The
            ' loop continues over "0", then stops at "p" with kyoku 5. This gives "trip", "09" and
            ' "x". If the digits reach the start, kyoku stays 1.
            For i = Len(s) To 1 Step -1
                c = Mid(s, i, 1)
                If flg Then
                    'フラグが立っている時は数字が途中にある状態
                    If Char.IsDigit(c) Then
                        Continue For
                    Else
                        kyoku = i + 1
                        Exit For
                    End If

                End If
                If Char.IsDigit(c) Then
                    flg = True
                    kounum = i + 1
                End If
            Next

            If flg Then

                前文字列 = Mid(s, 1, kyoku - 1)
                数字列 = Mid(s, kyoku, kounum - kyoku)
                後文字列 = Mid(s, kounum)

            End If

        End Sub

        ''' <summary>
        ''' The zero-filled format keeps the width: "09" becomes "10". Overflow widens it, so "99"
        ''' becomes "100". With no digits, "" is returned, and callers take that to mean there is no
        ''' next folder.
        ''' </summary>
        Public Function NextString() As String '文字列
            If 数字列 <> "" Then
                Dim n As Integer
                Dim ms As String
                n = Val(数字列)
                ms = StrDup(数字列.Length, "0")
                Return 前文字列 & (n + 1).ToString(ms) & 後文字列
            Else
                Return ""

            End If

        End Function
    End Class


End Class
