' Lets the user save either a .lnk shortcut or a .bat file that starts this executable with the
' arguments in パラメータ文字列, which must be set before the buttons are used. Both save buttons first
' check through フォルダ確認 that the folder typed in ComboBox保存フォルダ exists. The file name comes from
' TextBox作成ファイル名 after 禁止文字を全角化. After saving, each button opens the folder and closes the form.
Option Explicit On

Public Class Form_ショートカット作成
    ''' <summary>GUI処理実行パラメータ文字列</summary>
    Public パラメータ文字列 As String

    Private Sub Form_ショートカット作成_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With ComboBox保存フォルダ
            ' Keeps the designer-supplied text as the first choice and offers the desktop folder
            ' as the second.
            .Items.Add(.Text)
            'デスクトップパスを取得する
            .Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        End With
    End Sub

    ''' <summary>
    ''' Wraps the value in double quotes, so a path such as C:\My App\x.exe stays one token on the
    ''' batch command line.
    ''' </summary>
    Private Function QstrQ(ByVal str) As String
        Return ("""" & str & """")
    End Function

    ''' <summary>
    ''' The shell object is late bound, so each shortcut property is set by name through
    ''' InvokeMember. Any failure only beeps and shows the message; it is not passed to the caller.
    ''' </summary>
    Private Sub Makeショートカット(ByVal 保存フォルダ As String)
        'パラメータ処理
        Dim fp As String = System.IO.Path.Combine(保存フォルダ, 禁止文字を全角化(TextBox作成ファイル名.Text) & ".lnk")

        Dim TargetPath As String = Application.ExecutablePath
        Dim Arguments As String = パラメータ文字列
        Dim WorkingDirectory As String = My.Application.Info.DirectoryPath '　実行パス
        Dim oShell
        Dim oShortcut
        Try
            'ショートカット作成用オブジェクト生成
            Dim objShellType As Type = Type.GetTypeFromCLSID(New Guid("72C24DD5-D70A-438B-8A42-98424B88AFB8"))
            oShell = Activator.CreateInstance(objShellType)

            'CreateShortcutメソッド呼び出し（引数はlnkパス）
            oShortcut = objShellType.InvokeMember("CreateShortcut", System.Reflection.BindingFlags.InvokeMethod, Nothing, oShell, New Object() {fp})

            objShellType.InvokeMember("TargetPath", System.Reflection.BindingFlags.SetProperty, Nothing, oShortcut, New Object() {TargetPath})
            objShellType.InvokeMember("Arguments", System.Reflection.BindingFlags.SetProperty, Nothing, oShortcut, New Object() {Arguments})
            objShellType.InvokeMember("WorkingDirectory", System.Reflection.BindingFlags.SetProperty, Nothing, oShortcut, New Object() {WorkingDirectory})
            ' The ",0" suffix selects the first icon embedded in the executable.
            objShellType.InvokeMember("IconLocation", System.Reflection.BindingFlags.SetProperty, Nothing, oShortcut, New Object() {Application.ExecutablePath & ",0"})
            'Saveメソッド呼び出し
            objShellType.InvokeMember("Save", System.Reflection.BindingFlags.InvokeMethod, Nothing, oShortcut, Nothing)
        Catch ex As Exception
            Beep()
            MessageBox.Show(ex.Message)
        Finally
            'オブジェクト解放（必須）
            If oShortcut IsNot Nothing Then System.Runtime.InteropServices.Marshal.FinalReleaseComObject(oShortcut)
            If oShell IsNot Nothing Then System.Runtime.InteropServices.Marshal.FinalReleaseComObject(oShell)
        End Try
    End Sub

    Private Sub Button_ショート作成_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ショート作成.Click
        If フォルダ確認() = False Then
            Exit Sub
        End If
        ' Makeショートカット catches its own errors, so the folder still opens and the form still closes
        ' after a failed save.
        Makeショートカット(ComboBox保存フォルダ.Text)
        エクスプローラで開く()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fails with a beep and an error message when the combo text is not an existing directory,
    ''' which includes empty text.
    ''' </summary>
    Private Function フォルダ確認() As Boolean
        'フォルダ確認
        If IO.Directory.Exists(ComboBox保存フォルダ.Text) = False Then
            'フォルダが存在しなかった場合
            Beep()
            MessageBox.Show("保存フォルダが存在しません", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function

    Private Sub Buttonショートカットの保存フォルダ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonショートカットの保存フォルダ.Click
        エクスプローラで開く()
    End Sub
    ''' <summary>
    ''' エクスプローラで開く
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub エクスプローラで開く()
        ProcessStart(ComboBox保存フォルダ.Text)
    End Sub

    Private Sub Button参照1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button参照1.Click
        フォルダ参照(ComboBox保存フォルダ)
    End Sub

    Private Sub Button_bat作成_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_bat作成.Click
        If フォルダ確認() = False Then
            Exit Sub
        End If
        Dim fp As String = System.IO.Path.Combine(ComboBox保存フォルダ.Text, 禁止文字を全角化(TextBox作成ファイル名.Text) & ".bat")
        ' Builds one line: the quoted executable path, a space, then パラメータ文字列 unquoted, ending
        ' with CRLF.
        Dim 作成文字列 As String = QstrQ(Application.ExecutablePath) & " " & パラメータ文字列 & vbCrLf
        TextWrite(fp, 作成文字列)
        エクスプローラで開く()
        Me.Close()
    End Sub
End Class
