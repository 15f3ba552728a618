Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.ApplicationServices
Imports NumberingMove

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's forms as the program does, with its settings reset and no command line.
''' </summary>
Friend Module Helpers
    Function 開く(Optional 設定 As Action(Of NumberingMove.My.MySettings) = Nothing) As Form1
        Dim s = NumberingMove.My.MySettings.Default
        For Each p As Configuration.SettingsProperty In s.Properties
            s(p.Name) = New Configuration.SettingsPropertyValue(p).PropertyValue
        Next
        s.監視フォルダ = 一時フォルダ()
        If 設定 IsNot Nothing Then 設定(s)
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            SetValue(NumberingMove.My.MyProject.Application, New ReadOnlyCollection(Of String)(New String() {}))
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Function 部品(f As Control, name As String) As Control
        Return f.Controls.Find(name, True).Single()
    End Function

    Function 一時フォルダ() As String
        Dim d = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(d)
        Return d
    End Function
End Module
