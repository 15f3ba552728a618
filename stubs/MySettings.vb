' Stand-in, not the project's own code: Mono's Windows Forms binding does not listen to
' INotifyPropertyChanged, so a control bound to My.Settings keeps its old value when the code sets
' that setting (起動時設定's number reset, the /F, /S and /J options). Mono's binding listens to an
' event named after the property with "Changed"; this part of MySettings declares one for each
' setting that the code sets under a bound control, and raises it when the setting changes.
' NumberingMove.vbproj compiles it in only where the OS is not Windows.
Namespace My
    Partial Friend NotInheritable Class MySettings
        Public Event 番号Changed As EventHandler
        Public Event 書式Changed As EventHandler
        Public Event 記号Changed As EventHandler
        Public Event is記号Changed As EventHandler

        Protected Overrides Sub OnPropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs)
            MyBase.OnPropertyChanged(sender, e)
            Dim 通知 = GetType(MySettings).GetField(e.PropertyName & "ChangedEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If 通知 IsNot Nothing Then
                CType(通知.GetValue(Me), EventHandler)?.Invoke(Me, EventArgs.Empty)
            End If
        End Sub
    End Class
End Namespace
