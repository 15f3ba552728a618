''' <summary>
''' Shows the folder dialog at the folder given as the argument and prints the chosen folder.
''' </summary>
Module Program
    <STAThread>
    Sub Main(args As String())
        Dim f As New ClassFolderSelect.Form
        If args.Length > 0 Then
            f.SelectedPath = args(0)
        End If
        f.ShowDialog()
        If f.IsOk Then
            Console.WriteLine(f.SelectedPath)
        Else
            Console.WriteLine("キャンセルされました")
        End If
    End Sub
End Module
