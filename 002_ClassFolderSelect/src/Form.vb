''' <summary>
''' Lets the user pick a folder by listing the subfolders of SelectedPath in a list box and resizing
''' the window to fit them. Navigation goes into a child, up to the parent, or out to a separate
''' drive dialog, and each step re-lists the folders. A companion path form floats at the window's
''' client origin and shows the current path. Hovering the mouse selects rows, and a timer keeps
''' that tracking going after the mouse leaves the list. Callers set SelectedPath before showing the
''' form and read SelectedPath and IsOk after it closes; a missing path falls back to Documents.
''' </summary>
Public Class Form
    Public SelectedPath As String
    Public IsOk As Boolean
    ''' <summary>
    ''' Row cap for the list height; once the count reaches it, the scroll bar width is added to the
    ''' window width.
    ''' </summary>
    Public MaxDisplayItem As Integer = 20
    ''' <summary>
    ''' Set by any key Key処理 leaves unhandled, so the selection change that key causes moves the
    ''' mouse onto the new row; KeyUp clears it.
    ''' </summary>
    Dim KeyPushed As Boolean = False
    Dim FormPath表示 As New FormFolder_Path表示
    ''' <summary>
    ''' Outer size minus client size, captured in Load before any resizing; it turns list box
    ''' extents into a window size.
    ''' </summary>
    Dim Client差 As Size
    ''' <summary>
    ''' While the context menu is open, leaving the list must not start Timer1, or hover tracking
    ''' would change the selection under the menu.
    ''' </summary>
    Dim ContextMenuStrip_Opened As Boolean = False

    ''' <summary>
    ''' Only this path sets IsOk, so closing by Escape or Cancel leaves it False.
    ''' </summary>
    Public Sub OKclose()
        DialogResult = Windows.Forms.DialogResult.OK
        IsOk = True
        Close()
    End Sub

    Private Sub FormFolder_指定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IsOk = False
        If Not IO.Directory.Exists(SelectedPath) Then
            SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        End If
        ' A bare drive such as "C:" becomes its root "C:\", or Combine would make "C:sub", relative to
        ' that drive's current directory.
        If SelectedPath.EndsWith(":") Then SelectedPath &= "\"
        ' Must be measured before リストフォルダ first changes Size.
        Client差 = Size - ClientSize
        FormPath表示.Form親 = Me
        ' Making this form the owner keeps the path form above it.
        FormPath表示.Owner = Me
        FormPath表示.Show()
        FormPath表示位置指定()
        リストフォルダ()
    End Sub

    Private Sub FormFolder_指定_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub FormFolderSelect_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormPath表示.Dispose()
        Timer1.Stop()
    End Sub

    Private Sub FormFolder_指定_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Key処理(e)
    End Sub

    ''' <summary>
    ''' Matches KeyData exactly, so modifiers count: Ctrl+F opens the browser, but Shift+Enter falls
    ''' through. Unmatched keys return without setting Handled.
    ''' </summary>
    Sub Key処理(e As KeyEventArgs)
        Dim key As Keys = e.KeyData
        If key = (Keys.Enter) Then
            子フォルダへ()
        ElseIf (key = Keys.Space) OrElse (key = Keys.Back) Then
            親フォルダへ(True)
        ElseIf (key = Keys.Home) Then
            ドライブ選択()
        ElseIf (key = (Keys.F Or Keys.Control)) Then
            参照()
        ElseIf (key = Keys.Escape) Then
            Close()
        ElseIf (key = (Keys.S Or Keys.Control)) Then
            OKclose()
        Else
            KeyPushed = True
            Return
        End If
        e.Handled = True
    End Sub

    Private Sub Form_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        KeyPushed = False
    End Sub

    Private Sub 親フォルダへToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 親フォルダへToolStripMenuItem.Click
        親フォルダへ(True)
    End Sub

    Private Sub ドライブ変更ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ドライブ変更ToolStripMenuItem.Click
        ドライブ選択()
    End Sub

    Private Sub Cancel_ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_ToolStripMenuItem1.Click
        Close()
    End Sub

    Private Sub OK_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_ToolStripMenuItem.Click
        OKclose()
    End Sub

    Private Sub エクスプローラ_ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles エクスプローラ_ToolStripMenuItem1.Click
        ProcessStart(SelectedPath)
    End Sub

    Private Sub 参照_ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 参照_ToolStripMenuItem1.Click
        参照()
    End Sub

    Private Sub Button_Dirve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Dirve.Click
        ドライブ選択()
    End Sub


    Private Sub ContextMenuStrip1_Opened(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuStrip1.Opened
        ContextMenuStrip_Opened = True
    End Sub

    Private Sub ContextMenuStrip1_Closed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) Handles ContextMenuStrip1.Closed
        ContextMenuStrip_Opened = False
    End Sub

    ''' <summary>
    ''' Rebuilds the list from SelectedPath and sizes the window to it. Hidden and system folders
    ''' are skipped. Each width is measured with a trailing space, and the minimum width is 190.
    ''' Example: with 35 folders and a cap of 20, the count becomes 20 and the scroll bar width is
    ''' added; exactly 20 folders also get it. Nothing happens if the path does not exist.
    ''' </summary>
    Private Sub リストフォルダ()
        Cursor = Cursors.WaitCursor
        If IO.Directory.Exists(SelectedPath) Then
            Try
                Dim dirs() As String = IO.Directory.GetDirectories(SelectedPath & "\")
                Dim max項目幅 As Integer = 0
                With ListBoxフォルダ
                    Dim font_ = .Font
                    .Items.Clear()
                    For Each dir As String In dirs
                        If IsOkFolder(dir) Then
                            Dim filename As String = IO.Path.GetFileName(dir)
                            Dim 項目幅 As Integer = TextRenderer.MeasureText(filename & " ", font_).Width
                            max項目幅 = Math.Max(項目幅, max項目幅)
                            .Items.Add(filename)
                        End If
                    Next
                    Dim 項目数 As Integer = .Items.Count
                    項目数 = Math.Min(項目数, MaxDisplayItem)
                    If 項目数 = MaxDisplayItem Then
                        max項目幅 += SystemInformation.VerticalScrollBarWidth
                    End If
                    Dim height_ As Integer = 0
                    If 項目数 > 0 Then
                        ' Adds half a spare row: ItemHeight 16 with 20 rows gives CInt(16 * 20.5)
                        ' = 328. With no rows the height is 0.
                        height_ = CInt(.ItemHeight * (項目数 + 0.5))
                    End If
                    Dim 下端 As Integer = .Top + height_
                    max項目幅 = Math.Max(max項目幅, 190)
                    .Width = max項目幅
                    .Height = height_
                    ' The width comes from the list width alone; the list's left offset is not
                    ' added.
                    Me.Size = New Size(max項目幅, 下端) + Client差
                End With
                FormPath表示.ButtonPath.Text = "⇦ " & SelectedPath
            Catch ex As Exception
                Beep()
                親フォルダへ(True)
            End Try
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Exact string comparison with the four special folders. A match makes going up open the drive
    ''' dialog instead of the real parent.
    ''' </summary>
    Private Function Isスペシャルフォルダ() As Boolean
        Dim path = SelectedPath
        Select Case True
            Case path = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            Case path = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            Case path = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            Case path = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
            Case Else
                Return False
        End Select
        Return True
    End Function

    Private Sub ListBoxフォルダ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxフォルダ.Click
        子フォルダへ()
        ' The clicked folder had no subfolders, so the cursor is sent to Button親 instead.
        If ListBoxフォルダ.Items.Count = 0 Then
            マウスカーソル位置指定(Button親)
        End If
    End Sub

    Private Sub ListBoxフォルダ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxフォルダ.SelectedIndexChanged
        If KeyPushed Then
            KeyPushed = False
            マウス位置設定()
        End If
    End Sub

    Private Sub マウス位置設定()
        Dim pt As Point
        Dim y As Integer
        With ListBoxフォルダ
            ' Centre of the selected row within the visible rows: Top 30, SelectedIndex 7,
            ' TopIndex 3, ItemHeight 16 gives 30 + 4.5 * 16 = 102.
            y = CInt(.Top + (.SelectedIndex - .TopIndex + 0.5) * .ItemHeight)
            pt = New Point(CInt(.Width * 0.5), y)
        End With
        Cursor.Position = PointToScreen(pt)
    End Sub

    Private Sub 子フォルダへ()
        If ListBoxフォルダ.SelectedIndex >= 0 Then
            SelectedPath = IO.Path.Combine(SelectedPath, CStr(ListBoxフォルダ.SelectedItem))
            リストフォルダ()
        End If
    End Sub
    Private Sub Button親_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button親.Click
        親フォルダへ(False)
    End Sub
    ''' <summary>
    ''' The flag says whether to put the cursor on the folder just left. For a root,
    ''' GetDirectoryName returns Nothing, which equals "" in VB, so roots go to the drive dialog.
    ''' </summary>
    Private Sub 親フォルダへ(マウス移動指示 As Boolean)
        If Isスペシャルフォルダ() Then
            ドライブ選択()
            Return
        End If
        Dim SelectName As String = IO.Path.GetFileName(SelectedPath)
        Dim parent As String = IO.Path.GetDirectoryName(SelectedPath)
        If Not parent = "" Then
            SelectedPath = parent
            リストフォルダ()
            If マウス移動指示 Then
                マウスを指定項目に(ListBoxフォルダ, SelectName)
            End If
        Else
            ドライブ選択()
        End If
    End Sub
    ''' <summary>
    ''' Selects the named item and moves the cursor to its centre. If the name is missing, IndexOf
    ''' gives -1 and the selection clears. Refresh runs before TopIndex is read, so the scroll
    ''' position after selecting is used.
    ''' </summary>
    Sub マウスを指定項目に(ByVal lb As ListBox, ByVal selectName As String)
        Dim ix As Integer
        Dim pt As Point
        With lb
            ix = .Items.IndexOf(selectName)
            .SelectedIndex = ix
            .Refresh()
            ix -= .TopIndex
            pt = New Point(CInt(.Width * 0.5), CInt(.ItemHeight * (ix + 0.5)))
            pt += CType(.Location, Size)
            Cursor.Position = PointToScreen(pt)
        End With
    End Sub

    ''' <summary>
    ''' Hides this form with Opacity 0 and hides the path form. The drive dialog is shown modally
    ''' with the same bounds, and an empty 結果path keeps the current folder. The path button then
    ''' gets the cursor.
    ''' </summary>
    Private Sub ドライブ選択()
        FormPath表示.Visible = False
        Opacity = 0
        Dim formDrive = New FormFolder_Drive
        With formDrive
            .FormFolder_指定 = Me
            .呼出前のpath = SelectedPath
            .Location = Location
            .Size = Size
            .ShowDialog()
            If Not .結果path = "" Then
                SelectedPath = .結果path
                リストフォルダ()
            End If
            .Dispose()
        End With
        FormPath表示.Visible = True
        Opacity = 1
        Me.Focus()
        マウスカーソル位置指定(FormPath表示.ButtonPath)
    End Sub

    ''' <summary>
    ''' GetAttributes can throw; inside リストフォルダ that lands in its catch and moves to the parent.
    ''' </summary>
    Function IsOkFolder(ByVal path As String) As Boolean
        Dim attr As IO.FileAttributes = IO.File.GetAttributes(path)
        Select Case True
            Case (attr And IO.FileAttributes.System) = IO.FileAttributes.System
                Return False
            Case (attr And IO.FileAttributes.Hidden) = IO.FileAttributes.Hidden
                Return False
            Case Else
                Return True
        End Select
    End Function

    ''' <summary>
    ''' Pins the path form to this form's client origin in screen coordinates; Move calls it again.
    ''' </summary>
    Private Sub FormPath表示位置指定()
        With FormPath表示
            .Location = PointToScreen(New Point(0, 0))
        End With
    End Sub

    Private Sub FormFolderSelect_Move(sender As Object, e As EventArgs) Handles Me.Move
        FormPath表示位置指定()
    End Sub

    Private Sub Button_Drive_Click(sender As Object, e As EventArgs)
        ドライブ選択()
    End Sub

    Private Sub Button_FolderBrowser_Click(sender As Object, e As EventArgs)
        参照()
    End Sub
    ''' <summary>
    ''' Accepting the system folder browser closes this form at once with OK. Cancelling changes
    ''' nothing.
    ''' </summary>
    Private Sub 参照()

        With FolderBrowserDialog1
            .SelectedPath = SelectedPath
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                SelectedPath = .SelectedPath
                OKclose()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Finds the row under the cursor. Int floors, so a point above the list gives a negative index
    ''' and then -1. Example: pt.Y 40, ItemHeight 16, TopIndex 5 gives 5 + 2 = 7. Points outside the
    ''' list width also give -1.
    ''' </summary>
    Private Sub マウス位置からix()
        Dim ix As Integer
        Dim pt As Point
        With ListBoxフォルダ
            pt = Cursor.Position - CType(PointToScreen(.Location), Size)
            ix = CInt(.TopIndex + Int(pt.Y / .ItemHeight))
            If ix < 0 Or ix >= .Items.Count Then
                ix = -1
            End If
            If pt.X < 0 Or pt.X > .Width Then
                ix = -1
            End If
            .SelectedIndex = ix
        End With
    End Sub


    Private Sub ListBoxフォルダ_MouseMove(sender As Object, e As MouseEventArgs) Handles ListBoxフォルダ.MouseMove
        マウス位置からix()
    End Sub

    ''' <summary>
    ''' Accepts whatever SelectedPath holds once Click has already handled the preceding click.
    ''' </summary>
    Private Sub ListBoxフォルダ_DoubleClick(sender As Object, e As EventArgs) Handles ListBoxフォルダ.DoubleClick
        OKclose()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        マウス位置からix()
    End Sub

    Private Sub ListBoxフォルダ_MouseLeave(sender As Object, e As EventArgs) Handles ListBoxフォルダ.MouseLeave
        ' Polling continues outside the list so the selection clears once the cursor is off it;
        ' MouseEnter stops the timer.
        If Not ContextMenuStrip_Opened Then Timer1.Start()
    End Sub

    Private Sub ListBoxフォルダ_MouseEnter(sender As Object, e As EventArgs) Handles ListBoxフォルダ.MouseEnter
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' An empty name or an existing folder is ignored. A creation failure only beeps, and a new
    ''' folder shows after re-listing.
    ''' </summary>
    Private Sub 新規フォルダ作成ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 新規フォルダ作成ToolStripMenuItem1.Click
        Dim Form名前入力_ = New Form名前入力
        With Form名前入力_
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim foldername = .TextBox1.Text
                If Not foldername = "" Then
                    Try
                        Dim newFolder = IO.Path.Combine(SelectedPath, foldername)
                        If Not IO.Directory.Exists(newFolder) Then
                            IO.Directory.CreateDirectory(newFolder)
                            リストフォルダ()
                        End If
                    Catch ex As Exception
                        Beep()
                    End Try
                End If

            End If
            .Dispose()
        End With

    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        With ListBoxフォルダ
            ' Keeps the list filling the client area below its top edge.
            .Size = New Size(Width - Client差.Width, Height - .Top - Client差.Height)
        End With
    End Sub
End Class
