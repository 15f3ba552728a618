Imports NumberingMove

''' <summary>NumberingMove started as a user starts it.</summary>
Public Class StartTests
    ''' <summary>
    ''' Starts the program in its own process and HOME, with 引数 ({監視} stands for the watch folder),
    ''' and drops a file into the watch folder every second until one reaches the move folder "rel".
    ''' </summary>
    Private Shared Function 起動して移す(引数 As String) As String
        Dim home = 一時フォルダ()
        Dim 監視 = Path.Combine(home, "w"), 移動 = Path.Combine(home, "rel")
        Directory.CreateDirectory(監視)
        Directory.CreateDirectory(移動)
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NumberingMove.exe") & """ " & 引数.Replace("{監視}", 監視)) With {
            .WorkingDirectory = home, .UseShellExecute = False}
        psi.EnvironmentVariables("HOME") = home
        Using p = Process.Start(psi)
            Try
                For i = 1 To 30
                    File.WriteAllText(Path.Combine(監視, "x" & i & ".txt"), "")
                    Threading.Thread.Sleep(1000)
                    If Directory.GetFiles(移動).Length > 0 Then Exit For
                Next
            Finally
                p.Kill()
                p.WaitForExit()
            End Try
        End Using
        Return Directory.GetFiles(移動).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(n) n).FirstOrDefault()
    End Function

    <Fact>
    Sub 起動オプション_監視フォルダと名前の付け方と相対の移動フォルダ()
        Assert.Equal("preBsuf.txt", 起動して移す("/F0001 /K{監視} /Mpre /Usuf /S0000 /JB rel"))
        Assert.Equal(Today.ToString("yyyy_") & "01.txt", 起動して移す("/F1000 /K{監視} /Mpre /S00 /Hyyyy_ rel"))
    End Sub

    <Fact>
    Sub 設定保存_終了するときに保存する()
        既定に戻す()
        Dim s = NumberingMove.My.MySettings.Default
        Dim 保存 As String = Nothing
        ' The save is seen and then cancelled, so the test writes no settings file.
        Dim 保存時 As Configuration.SettingsSavingEventHandler = Sub(sender, e)
                                                                   保存 = s.前付加 & " " & s.書式
                                                                   e.Cancel = True
                                                               End Sub
        AddHandler s.SettingsSaving, 保存時
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.OfType(Of Form1)().ToList()
                                   閉じる(f)
                               Next
                           End Sub
        t.Start()
        Try
            NumberingMove.My.MyProject.Application.Run({"/Mkept", "/S00"})
        Finally
            t.Dispose()
            RemoveHandler s.SettingsSaving, 保存時
        End Try
        Assert.Equal("kept 00", 保存)
    End Sub
End Class
