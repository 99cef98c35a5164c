''' <summary>
''' Loads a recipe table and searches it, in a window that a keyboard hotkey can show or hide. On
''' load it reads res\rl.res, splits each line into four dash-separated fields and fills
''' Form2.ListView1, which then acts as the in-memory table that every search scans. Button1 or
''' Button5 copies each row in which any field contains the text of tb1 into ListView2. Button2
''' instead re-reads the file from disk and lists all of it. A Ctrl-plus-letter hotkey is registered
''' under id 0 on load and released on close, and WndProc uses it to toggle visibility; window
''' settings come from GetSetting and status text goes to tss1.
''' </summary>
Public Class Form1

    Dim PICPATH As String = Application.StartupPath + "\res\image\"
    Dim hsString As String = ""

    ''' <summary>
    ''' RegisterHotKey ties the key combination to this window's handle, so each press arrives in
    ''' WndProc as a WM_HOTKEY message; the modifier constants are bit flags that can be combined,
    ''' e.g. MOD_CONTROL Or MOD_SHIFT = 6.
    ''' </summary>
    Public Declare Auto Function RegisterHotKey Lib "user32.dll" (ByVal hwnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Boolean
    Public Declare Auto Function UnRegisterHotKey Lib "user32.dll" Alias "UnregisterHotKey" (ByVal hwnd As IntPtr, ByVal id As Integer) As Boolean
    Public Const WM_HOTKEY As Integer = &H312
    Public Const MOD_ALT As Integer = &H1
    Public Const MOD_CONTROL As Integer = &H2
    Public Const MOD_SHIFT As Integer = &H4
    Public Const GWL_WNDPROC As Integer = (-4)

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Frees hotkey id 0, the same id registered in Form1_Load, so other programs can use the
        ' combination once this form closes.
        Call UnRegisterHotKey(Me.Handle, 0)
    End Sub

    Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim rl As String
        Dim s As String()
        Dim rlm As ListViewItem

        ' Settings come back as strings and are converted implicitly: "True"/"False" become
        ' Boolean here, and the opacity text, e.g. "1", becomes a Double when it is assigned to
        ' Opacity.
        Dim sttop As Boolean = GetSetting("UNTREC", "Setthings", "TopMost", "False")
        Dim sttop2 As Boolean = GetSetting("UNTREC", "Setthings", "TopMost2", "False")

        Dim f1opacity As String = GetSetting("UNTREC", "Setthings", "f1op", "1")
        Dim f2opacity As String = GetSetting("UNTREC", "Setthings", "f2op", "1")
        Dim controlb As String = GetSetting("UNTREC", "Setthings", "Control", "T")

        Try
            ' Asc gives the code of the setting's first character: the default "T" gives 84, the
            ' virtual-key code of T, so the default hotkey is Ctrl+T. A False return and an
            ' exception show the same message, and loading continues in both cases.
            If Not RegisterHotKey(Me.Handle, 0, MOD_CONTROL, Asc(controlb)) Then MsgBox("注册热键失败！")
        Catch
            MsgBox("注册热键失败！")
        End Try

        Me.TopMost = sttop
        Me.Opacity = f1opacity

        tb1.Focus()
        Try
            tss1.Text = "正在读取合成表文件..."
            ' Encoding.Default reads the file in the system's ANSI code page. If the read fails,
            ' End stops the whole program, since nothing else works without the table.
            rl = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\res\rl.res", System.Text.Encoding.Default)
        Catch ex As Exception
            tss1.Text = "无法读取合成表文件!"
            End
        End Try

        s = Split(rl, vbNewLine)
        Try
            tss1.Text = "正在装入合成表文件..."
            For i As Integer = 0 To s.Length - 1
                ' Each line is material1-material2-tool-product. A line with fewer than four
                ' fields, such as the empty one after a final line break, is skipped.
                Dim s1 As String() = s(i).Split("-")
                If s1.Length < 4 Then Continue For

                ' A field that is exactly one space is stored as "null", so every row keeps four
                ' filled columns. For example, "wood- -saw-plank" gives wood, null, saw, plank;
                ' any fields past the fourth are dropped.
                If s1(0) = " " Then
                    rlm = Form2.ListView1.Items.Add("null")
                Else
                    rlm = Form2.ListView1.Items.Add(s1(0))
                End If

                If s1(1) = " " Then
                    rlm.SubItems.Add("null")
                Else
                    rlm.SubItems.Add(s1(1))
                End If
                If s1(2) = " " Then
                    rlm.SubItems.Add("null")
                Else
                    rlm.SubItems.Add(s1(2))
                End If
                If s1(3) = " " Then
                    rlm.SubItems.Add("null")
                Else
                    rlm.SubItems.Add(s1(3))
                End If
            Next
            tss1.Text = "程序准备就绪！"
        Catch ex As Exception
            tss1.Text = "无法正常装入合成表文件！"
        End Try

    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Each WM_HOTKEY flips visibility. Showing always sets TopMost to True, whatever TopMost
        ' setting was loaded at startup.
        If m.Msg = WM_HOTKEY Then
            If Me.Visible = True Then
                TopMost = False
                Me.Hide()
            Else
                Me.Show()
                TopMost = True
            End If

        End If
        ' Every message, the hotkey included, still reaches the base handler so normal window
        ' handling goes on.
        MyBase.WndProc(m)
    End Sub


    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        MsgBox("将会打开一个网页，即Unturned中文社区的地址。")
        Shell("Explorer.exe http://www.forum.example")
    End Sub

    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        MsgBox("将会打开一个网页，上面有这个软件的使用说明。")
        Shell("Explorer.exe http://www.forum.example/forum.php?mod=redirect&tid=55")
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        Dim rl As String
        Dim s As String()
        Dim rlm As ListViewItem

        Try
            ' The rows are re-read from disk rather than copied from Form2.ListView1, so changes
            ' to rl.res appear here but not in searches, which use the table filled once at load.
            rl = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\res\rl.res", System.Text.Encoding.Default)
        Catch ex As Exception
            tss1.Text = "无法读取合成表文件!"
            End
        End Try

        s = Split(rl, vbNewLine)

        ListView2.Items.Clear()
        Try
            For i As Integer = 0 To s.Length - 1
                Dim s1 As String() = s(i).Split("-")
                If s1.Length < 4 Then Continue For

                If s1(0) = " " Then
                    rlm = ListView2.Items.Add("null")
                Else
                    rlm = ListView2.Items.Add(s1(0))
                End If

                If s1(1) = " " Then
                    rlm.SubItems.Add("null")
                Else
                    rlm.SubItems.Add(s1(1))
                End If
                If s1(2) = " " Then
                    rlm.SubItems.Add("null")
                Else
                    rlm.SubItems.Add(s1(2))
                End If
                If s1(3) = " " Then
                    rlm.SubItems.Add("null")
                Else
                    rlm.SubItems.Add(s1(3))
                End If
            Next
        Catch ex As Exception
            tss1.Text = "无法正常装入合成表文件！"
        End Try

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click, Button5.Click
        Dim column As Integer

        If tb1.Text = "" Then
            tss1.Text = "请先输入要查询的内容！"
            Exit Sub
        End If


        ListView2.Items.Clear()
        tss1.Text = "正在尝试查询"

        For i As Integer = 0 To Form2.ListView1.Items.Count - 1
            Dim rlm2 As ListViewItem
            column = 0
            ' Columns 0 to 3 are checked in order. InStr returns a 1-based position or 0, and any
            ' non-zero value counts as a match. Exit Do stops at the first matching column, so a
            ' row matching in several columns is added once: searching "saw" in
            ' wood/null/saw/plank matches in column 2.
            Do While column <= 3
                If InStr(Form2.ListView1.Items(i).SubItems(column).Text, tb1.Text) Then
                    rlm2 = ListView2.Items.Add(Form2.ListView1.Items(i).SubItems(0).Text)
                    rlm2.SubItems.Add(Form2.ListView1.Items(i).SubItems(1).Text)
                    rlm2.SubItems.Add(Form2.ListView1.Items(i).SubItems(2).Text)
                    rlm2.SubItems.Add(Form2.ListView1.Items(i).SubItems(3).Text)
                    Exit Do
                End If
                column += 1
            Loop
            ' This status is set inside the row loop, so with an empty table the "searching" text
            ' stays.
            tss1.Text = "查询完毕，就绪。"
        Next

    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Setthings.Show()
    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ListView2.Height = Me.Height - 105
        ListView2.Width = Me.Width - 15

        ' The columns take 21%, 21%, 25% and 30% of the list width. A 400-pixel list gives 84, 84,
        ' 100 and 120.
        ListView2.Columns(0).Width = ListView2.Width * 0.21
        ListView2.Columns(1).Width = ListView2.Width * 0.21
        ListView2.Columns(2).Width = ListView2.Width * 0.25
        ListView2.Columns(3).Width = ListView2.Width * 0.3
    End Sub

    Private Sub ListView2_Click(sender As Object, e As EventArgs) Handles ListView2.Click
        ' Copies the first field of the first selected row into the search box so it can be
        ' searched next.
        tb1.Text = ListView2.SelectedItems(0).Text
    End Sub

    Private Sub 导出ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 导出ToolStripMenuItem.Click
        ' Nothing is written; the user is only told to copy the table file.
        MsgBox("请复制软件目录下res\rl.res文件")
    End Sub


    Private Sub 查看ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 查看ToolStripMenuItem.Click
        Form3.Show()
        ' The hidden form keeps its hotkey registration, so the hotkey can still show it again.
        Me.Hide()
    End Sub
End Class
