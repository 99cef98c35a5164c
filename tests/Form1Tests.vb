' Each test starts the program on its own thread, where My.Forms keeps its default instances,
' so the forms are reached the way Form1 reaches them.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' This is the same place Form3 reads, under Application.StartupPath, when the program runs
    ''' from the test output folder.
    ''' </summary>
    Private Shared ReadOnly TablePath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "res", "rl.res")

    Private Shared Function TableLines() As String()
        ' Splitting only on CRLF and keeping empty entries means a trailing line break yields a
        ' final empty string.
        Return IO.File.ReadAllText(TablePath).Split({vbCrLf}, StringSplitOptions.None)
    End Function

    ' The table file's rows as Form1 should show them: four fields, a single space shown as null.
    Private Shared Function TableRows() As String()()
        ' Example: the line "A- -B-C" becomes {"A", "null", "B", "C"}; only a field that is
        ' exactly one space is replaced.
        Return TableLines().Select(Function(line) line.Split("-"c).Select(Function(f) If(f = " ", "null", f)).ToArray()).ToArray()
    End Function

    Private Shared Function Rows(list As ListView) As String()()
        ' The first subitem is the item's own text, so each array lines up field by field with
        ' TableRows.
        Return list.Items.Cast(Of ListViewItem)().
            Select(Function(item) item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()).ToArray()
    End Function

    ' Shows a fresh Form1, as OnCreateMainForm does.
    Private Shared Function Start() As Form1
        ' A cleared default-instance property creates a new form on its next read, so Show runs
        ' Form1_Load again.
        CloseForms()
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    ' Disposes this thread's forms, so that the next start loads the table anew and no form is left
    ' for Mono's finalizer, which fails once the X connection is closed.
    Private Shared Sub CloseForms()
        Forms.Form1 = Nothing
        Forms.Form2 = Nothing
        Forms.Form3 = Nothing
        Forms.Setthings = Nothing
    End Sub

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards, so the forms are
    ''' cleared even when an assertion fails.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseForms()
    End Sub

    Private Shared Sub CallProtected(target As Object, type As Type, name As String, argument As Object)
        ' Invoke dispatches virtually, so an override in the target's class runs, and an exception
        ' thrown inside arrives wrapped in TargetInvocationException.
        type.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {argument})
    End Sub

    <Fact>
    Public Sub StartLoadsEveryRowOfTheTable()
        Dim expected = TableRows()
        Dim f = Start()
        Assert.Equal("程序准备就绪！", f.tss1.Text)
        ' The table loads into Form2's list; Form1's ListView2 is compared only after Button2 is
        ' clicked.
        Assert.Equal(expected, Rows(Forms.Form2.ListView1))

        ' After a final line break comes an empty line, which is no row here or in 合成表.
        Dim table = IO.File.ReadAllBytes(TablePath)
        ' The original bytes are kept and written back in Finally, so the file is left as it was
        ' for later tests.
        IO.File.AppendAllText(TablePath, vbCrLf)
        Try
            f = Start()
            Assert.Equal(expected, Rows(Forms.Form2.ListView1))
            f.Button2.PerformClick()
            Assert.Equal(expected, Rows(f.ListView2))
        Finally
            IO.File.WriteAllBytes(TablePath, table)
        End Try
    End Sub

    <Fact>
    Public Sub StartWithoutTableEnds()
        ' GetFiles copies only top-level files, so the res folder and its table are absent from
        ' the copy.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        For Each file In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            IO.File.Copy(file, IO.Path.Combine(folder, IO.Path.GetFileName(file)))
        Next
        Using p = Process.Start(New ProcessStartInfo("mono", IO.Path.Combine(folder, "UnturnedReciper.exe")) With {.UseShellExecute = False})
            ' The test fails if the process is still running after 60000 ms.
            Assert.True(p.WaitForExit(60000), "the program did not end")
        End Using
        IO.Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub SearchReplacesTheListWithMatchingRows()
        Dim f = Start()
        f.Button2.PerformClick()
        f.tb1.Text = "木棍"
        f.Button5.PerformClick()
        ' Expected rows are those with any field containing the search text, after single-space
        ' fields have become "null".
        Assert.Equal(TableRows().Where(Function(r) r.Any(Function(field) field.Contains("木棍"))).ToArray(), Rows(f.ListView2))
        Assert.Equal("查询完毕，就绪。", f.tss1.Text)
    End Sub

    <Fact>
    Public Sub SearchWithEmptyBoxLeavesTheList()
        Dim f = Start()
        f.Button2.PerformClick()
        ' With tb1 empty, Button1 only sets a prompt, and the list from Button2 must stay as it
        ' was.
        f.Button1.PerformClick()
        Assert.Equal("请先输入要查询的内容！", f.tss1.Text)
        Assert.Equal(TableRows(), Rows(f.ListView2))
    End Sub

    <Fact>
    Public Sub WholeTableShowsTheTableOnce()
        Dim f = Start()
        f.tb1.Text = "布料"
        f.Button1.PerformClick()
        f.Button2.PerformClick()
        ' A second click must replace the list rather than append to it, so the table appears
        ' once.
        f.Button2.PerformClick()
        Assert.Equal(TableRows(), Rows(f.ListView2))
    End Sub

    <Fact>
    Public Sub ClickingAResultPutsItsFirstFieldInTheSearchBox()
        Dim f = Start()
        f.Button2.PerformClick()
        ' The item is selected before the click because the result taken is the selected row's
        ' first field.
        f.ListView2.Items(1).Selected = True
        CallProtected(f.ListView2, GetType(Control), "OnClick", EventArgs.Empty)
        Assert.Equal("木棍", f.tb1.Text)
    End Sub

    <Fact>
    Public Sub SettingsAreShownSavedAndTakenAtTheNextStart()
        ' This is written before Start so that Form1_Load and then Setthings read 0.5.
        SaveSetting("UNTREC", "Setthings", "f1op", "0.5")
        Dim f = Start()
        f.Button3.PerformClick()
        Dim s = Forms.Setthings
        Assert.Equal(0.5D, s.NumericUpDown1.Value)
        ' "T" is GetSetting's default when no Control value is stored.
        Assert.Equal("T", s.ComboBox1.SelectedItem)
        s.CheckBox1.Checked = True
        s.CheckBox2.Checked = True
        s.NumericUpDown1.Value = 0.8D
        s.NumericUpDown2.Value = 0.7D
        s.ComboBox1.SelectedItem = "Q"
        s.Button1.PerformClick()
        Assert.False(s.Visible)
        ' SaveSetting stores text, so the flags come back as "True" and the decimals as "0.8" and
        ' "0.7".
        Assert.Equal({"True", "True", "0.8", "0.7", "Q"},
                     {"TopMost", "TopMost2", "f1op", "f2op", "Control"}.Select(Function(key) GetSetting("UNTREC", "Setthings", key)).ToArray())
        f = Start()
        Assert.True(f.TopMost)
        ' The opacity is compared to two decimal places, not exactly.
        Assert.Equal(0.8, f.Opacity, 2)
        DeleteSetting("UNTREC")
    End Sub

    <Fact>
    Public Sub ViewShowsTheTableFileAndHidesForm1()
        Dim f = Start()
        f.查看ToolStripMenuItem.PerformClick()
        Assert.True(Forms.Form3.Visible)
        Assert.Equal(TableLines(), Forms.Form3.TextBox1.Lines)
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub HotkeyHidesAShownWindowAndShowsAHiddenOne()
        Dim f = Start()
        ' The message goes straight to WndProc, so no hotkey has to be registered with the system.
        Dim m = Message.Create(f.Handle, Form1.WM_HOTKEY, IntPtr.Zero, IntPtr.Zero)
        CallProtected(f, GetType(Form1), "WndProc", m)
        Assert.False(f.Visible)
        CallProtected(f, GetType(Form1), "WndProc", m)
        Assert.True(f.Visible)
        Assert.True(f.TopMost)
    End Sub

    <Fact>
    Public Sub ResizeFitsTheListAndItsColumns()
        Dim f = Start()
        f.Size = New Drawing.Size(621, 400)
        ' Worked sizes: a 621 by 400 form gives a 606 by 295 list, and the column widths add up to
        ' 588, which is 18 less than the list width.
        Assert.Equal(New Drawing.Size(606, 295), f.ListView2.Size)
        Assert.Equal({127, 127, 152, 182}, f.ListView2.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Width).ToArray())
    End Sub
End Class
