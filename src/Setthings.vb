''' <summary>
''' Edits the window settings kept in the UNTREC Setthings registry section: two topmost flags, two
''' opacities and one letter. Load fills ComboBox1 with the 26 letters A to Z before restoring
''' SelectedItem, so that the saved letter can match an item already in the list. GetSetting returns
''' text, which is converted implicitly to Boolean and Decimal as each control is set. Only Button1
''' writes the values back and closes the form; closing it any other way saves nothing.
''' </summary>
Public Class Setthings

    Private Sub Setthings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For c As Integer = Asc("A") To Asc("Z")
            ComboBox1.Items.Add(CStr(Chr(c)))
        Next
        ' Same keys and defaults as Form1_Load.
        CheckBox1.Checked = GetSetting("UNTREC", "Setthings", "TopMost", "False")
        CheckBox2.Checked = GetSetting("UNTREC", "Setthings", "TopMost2", "False")
        NumericUpDown1.Value = GetSetting("UNTREC", "Setthings", "f1op", "1")
        NumericUpDown2.Value = GetSetting("UNTREC", "Setthings", "f2op", "1")
        ComboBox1.SelectedItem = GetSetting("UNTREC", "Setthings", "Control", "T")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Stored as Form1_Load converts them back: "True"/"False", a number, one upper-case letter.
        SaveSetting("UNTREC", "Setthings", "TopMost", CheckBox1.Checked.ToString())
        SaveSetting("UNTREC", "Setthings", "TopMost2", CheckBox2.Checked.ToString())
        SaveSetting("UNTREC", "Setthings", "f1op", NumericUpDown1.Value)
        SaveSetting("UNTREC", "Setthings", "f2op", NumericUpDown2.Value)
        SaveSetting("UNTREC", "Setthings", "Control", ComboBox1.SelectedItem)
        Me.Close()
    End Sub
End Class
