Imports NumberingMove

Public Class Form1Tests
    <Fact>
    Sub 起動すると移動フォルダリストと移動ファイル名が出る()
        Dim f = 開く(Sub(s)
                       s.前付加 = "trip"
                       s.番号 = 1
                       s.書式 = "000"
                   End Sub)
        Try
            Dim c As ComboBox = 部品(f, "移動フォルダComboBox")
            Assert.Equal({Environment.GetFolderPath(Environment.SpecialFolder.Personal),
                          Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)},
                         c.Items.Cast(Of String)())
            Assert.Equal("trip001", 部品(f, "TextBoxFileName").Text)
        Finally
            f.Close()
        End Try
    End Sub
End Class
