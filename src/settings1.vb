Public Class settings1
    ' Each choice goes into My.Settings at once, so the designer shows it again on the next start. The
    ' drop-down lists keep the index of the item chosen.
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        My.Settings.Autostart = CheckBox1.Checked
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        My.Settings.StartWindow = ComboBox1.SelectedIndex
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        My.Settings.TaskbarStyle = ComboBox2.SelectedIndex
    End Sub

    ' A track bar shows its window's opacity in percent, so 80 is stored as 0.8.
    Private Sub TrackBar1_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar1.ValueChanged
        My.Settings.O1 = TrackBar1.Value * 0.01
    End Sub

    Private Sub TrackBar2_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar2.ValueChanged
        My.Settings.O2 = TrackBar2.Value * 0.01
    End Sub

    Private Sub TrackBar3_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar3.ValueChanged
        My.Settings.O3 = TrackBar3.Value * 0.01
    End Sub
End Class
