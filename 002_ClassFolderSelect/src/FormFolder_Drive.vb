''' <summary>
''' Lists three special folders and each ready logical drive in a list box, sizes the form to show
''' every row, and puts the mouse on the entry that matches the caller's path. A click, Enter,
''' Space, or a letter jump commits the entry: 結果path gets the drive root or the special folder's
''' path, and the form closes. The caller must set 呼出前のpath and FormFolder_指定 before Load runs. The
''' nested class maps the special folder paths to their display names in both directions.
''' </summary>
Public Class FormFolder_Drive
    Public 呼出前のpath As String
    Public FormFolder_指定 As Form
    ''' <summary>
    ''' Stays "" unless an entry is committed, so an empty value means the form closed without a
    ''' choice.
    ''' </summary>
    Public 結果path As String = ""
    ''' <summary>
    ''' Holds the last typed character. SelectedIndexChanged commits only while it holds a letter,
    ''' which means the selection moved by a letter jump.
    ''' </summary>
    Dim PressedKey As Char
    Dim 特殊fol As New 特殊フォルダ処理
    Private Sub FormFolder_Drive_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ドライブ一覧読込()
    End Sub

    Private Sub FormFolder_Drive_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    Sub ドライブ一覧読込()
        Me.Cursor = Cursors.WaitCursor
        ListBox_drive.Items.Clear()
        With ListBox_drive.Items
            .Add(My.Resources.デスクトップ)
            .Add(My.Resources.マイドキュメント)
            .Add(My.Resources.マイピクチャ)
        End With

        Dim t As String
        ' An exact match with a special folder path preselects that folder's name. Otherwise t
        ' stays "" and the loop below picks the drive with the same first letter.
        t = 特殊fol.PathToName(呼出前のpath)
        Try
            Dim 元ドライブ As String = Mid(呼出前のpath, 1, 1).ToUpper
            Dim DrivesName() As String = System.IO.Directory.GetLogicalDrives() 'ドライブ名の配列を取得
            For Each drivePath As String In DrivesName
                ' Skips drive roots that cannot be opened before VolumeLabel is read.
                If System.IO.Directory.Exists(drivePath) Then
                    Dim d As New IO.DriveInfo(drivePath)
                    Dim ドライブ As String = Mid(drivePath, 1, 1).ToUpper
                    ' This gives an entry such as "C: (System)". 決定 depends on ":" being the
                    ' second character.
                    Dim 書 As String = ドライブ + ": (" + d.VolumeLabel + ")"
                    ListBox_drive.Items.Add(書)
                    If t = "" AndAlso ドライブ = 元ドライブ Then
                        t = 書
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        With ListBox_drive
            ' The list is made one half row taller than its items, plus the form's frame around
            ' it. With ItemHeight 15 and 6 items, the list is 97.5, rounded when assigned.
            Me.Height = .ItemHeight * (.Items.Count + 0.5) + (Me.Height - .Height)
            FormFolder_指定.マウスを指定項目に(ListBox_drive, t)
        End With
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub 決定()
        ' SelectedIndex is -1 when the mouse is off the rows, so a click there commits nothing.
        If ListBox_drive.Focused AndAlso ListBox_drive.SelectedIndex >= 0 Then
            Dim p As String = ListBox_drive.SelectedItem
            ' Only drive entries have ":" second; all other entries are special folder names.
            If Mid(p, 2, 1) = ":" Then
                結果path = Mid(p, 1, 2) + "\"
            Else
                結果path = 特殊fol.NameToPath(p)
            End If
            Me.Close()
        End If
    End Sub

    Private Sub ListBox_drive_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListBox_drive.KeyPress
        PressedKey = e.KeyChar
        Select Case PressedKey
            Case ControlChars.Cr, " "c
                決定()
        End Select
    End Sub

    ''' <summary>
    ''' A letter that matched no item is forgotten when its key comes up, so a later mouse or
    ''' arrow-key change does not commit.
    ''' </summary>
    Private Sub ListBox_drive_KeyUp(sender As Object, e As KeyEventArgs) Handles ListBox_drive.KeyUp
        PressedKey = Nothing
    End Sub

    Private Sub ListBox_drive_Click(sender As Object, e As System.EventArgs) Handles ListBox_drive.Click
        決定()
    End Sub

    Private Sub ListBox_drive_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox_drive.SelectedIndexChanged
        ' A letter key makes the list jump to a matching item, and that jump commits at once.
        Select Case PressedKey
            Case "A"c To "Z"c, "a"c To "z"c
                決定()
        End Select
    End Sub

    Private Sub ListBox_drive_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ListBox_drive.MouseMove
        マウス位置からix()
    End Sub
    Private Function マウス位置からix() As Integer
        With ListBox_drive
            ' Gives the pointer position relative to the list's top-left corner in screen
            ' coordinates.
            Dim p As Point = Cursor.Position - Me.PointToScreen(.Location)
            ' With Y = 40 and ItemHeight 15, the row is 2. This assumes the list never scrolls,
            ' which the height set at load ensures.
            Dim ix As Integer = p.Y \ .ItemHeight
            If ix < 0 Or .Items.Count <= ix Then ix = -1
            If p.X < 0 Or .Width < p.X Then ix = -1
            ' Hover selects the row, so a Click commits the row under the pointer.
            .SelectedIndex = ix
            Return ix
        End With
    End Function

    Class 特殊フォルダ処理
        Private Tpath(2) As String
        Private Tname(2) As String
        Sub New()
            Tpath(0) = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            Tpath(1) = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Tpath(2) = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            Tname(0) = My.Resources.デスクトップ
            Tname(1) = My.Resources.マイドキュメント
            Tname(2) = My.Resources.マイピクチャ
        End Sub
        Public Function PathToName(path As String) As String
            ' The match is exact, so a subfolder or a trailing backslash returns "".
            Dim ix As Integer = Array.IndexOf(Tpath, path)
            If 0 <= ix Then
                Return Tname(ix)
            Else
                Return ""
            End If
        End Function

        Public Function NameToPath(特殊名 As String) As String
            Dim ix As Integer = Array.IndexOf(Tname, 特殊名)
            If 0 <= ix Then
                Return Tpath(ix)
            Else
                Return ""
            End If
        End Function
    End Class

End Class
