Public Class Form3

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The view window takes the second window's settings, as saved by Setthings.
        Me.TopMost = GetSetting("UNTREC", "Setthings", "TopMost2", "False")
        Me.Opacity = GetSetting("UNTREC", "Setthings", "f2op", "1")
        TextBox1.Text = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\res\rl.res", System.Text.Encoding.Default)
    End Sub
End Class
