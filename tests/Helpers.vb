Imports System.Collections.ObjectModel
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices
Imports NumberingMove

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the program's forms as the program does, answers the modal windows they open, and waits
''' for what they do.
''' </summary>
Friend Module Helpers
    ''' <summary>The texts of the modal windows that 応答して met: a message box's message, else the title.</summary>
    Friend 出た窓 As New List(Of String)

    ''' <summary>Every setting back at its default, the watch folder a new empty folder, then 設定.</summary>
    Sub 既定に戻す(Optional 設定 As Action(Of NumberingMove.My.MySettings) = Nothing)
        Dim s = NumberingMove.My.MySettings.Default
        For Each p As Configuration.SettingsProperty In s.Properties
            s(p.Name) = New Configuration.SettingsPropertyValue(p).PropertyValue
        Next
        s.監視フォルダ = 一時フォルダ()
        If 設定 IsNot Nothing Then 設定(s)
    End Sub

    ''' <summary>Shows Form1 with the settings of 既定に戻す and no command line.</summary>
    Function 開く(Optional 設定 As Action(Of NumberingMove.My.MySettings) = Nothing) As Form1
        既定に戻す(設定)
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).
            SetValue(NumberingMove.My.MyProject.Application, New ReadOnlyCollection(Of String)(New String() {}))
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Closes a form. Mono's bindings stay hooked to My.Settings' change events after Dispose, so
    ''' those are let go; the next form hooks its own.
    ''' </summary>
    Sub 閉じる(f As Form)
        f.Close()
        For Each 通知 In GetType(NumberingMove.My.MySettings).GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(x) x.Name.EndsWith("ChangedEvent"))
            通知.SetValue(NumberingMove.My.MySettings.Default, Nothing)
        Next
    End Sub

    Function 部品(f As Control, name As String) As Control
        Return f.Controls.Find(name, True).Single()
    End Function

    Sub 押す(f As Control, name As String)
        CType(部品(f, name), Button).PerformClick()
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On… method.</summary>
    Sub 呼ぶ(c As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Function 一時フォルダ() As String
        Dim d = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>
    ''' Runs 動作 and hands each modal window that it opens to 応答 (or closes it), inside that
    ''' window's own message loop. Returns 出た窓.
    ''' </summary>
    Function 応答して(動作 As Action, Optional 応答 As Action(Of Form) = Nothing) As List(Of String)
        Dim 済み As New HashSet(Of Form)
        Dim 期限 = Now.AddSeconds(20)
        出た窓 = New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                For Each d In Application.OpenForms.Cast(Of Form)().ToList()
                    ' A window still open past the time limit is closed, so a broken job fails instead of hanging.
                    If d.Modal AndAlso Now > 期限 Then d.Close()
                    If d.Modal AndAlso d.Visible AndAlso 済み.Add(d) Then
                        Dim m = d.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        出た窓.Add(If(m Is Nothing, d.Text, CStr(m.GetValue(d))))
                        d.BeginInvoke(Sub() If 応答 Is Nothing Then d.Close() Else 応答(d))
                    End If
                Next
            End Sub
        t.Start()
        Try
            動作()
        Finally
            t.Dispose()
        End Try
        Return 出た窓
    End Function

    ''' <summary>Pumps messages until 条件 holds or the time runs out.</summary>
    Function 待つ(条件 As Func(Of Boolean), Optional ミリ秒 As Integer = 10000) As Boolean
        Dim 期限 = Now.AddMilliseconds(ミリ秒)
        Do Until 条件()
            If Now > 期限 Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function
End Module
