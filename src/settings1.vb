Public Class settings1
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
