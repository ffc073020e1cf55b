''' <summary>
''' Mirrors the saved autoupdate setting in CheckBox1 on load, saves each change of the box at once,
''' and has Button1 call comprobarUpdate with True.
''' </summary>
Public Class MainMenu
    Private Sub MainMenu_Load(sender As Object, e As EventArgs) Handles Me.Load
        CheckBox1.Checked = My.Settings.autoupdate
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        My.Settings.autoupdate = CheckBox1.Checked
        My.Settings.Save()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        comprobarUpdate(True)
    End Sub
End Class
