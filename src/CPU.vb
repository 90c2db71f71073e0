''' <summary>
''' A screen-wide bar form that, at load, docks itself, Main and RAM at the screen bottom with a
''' height picked by the taskbar style in settings1, takes its opacity from a trackbar, and then
''' shows the performance counter reading in a progress bar on each timer tick.
''' </summary>
Public Class CPU
    Private Sub CPU_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Start()
        Me.Width = My.Computer.Screen.Bounds.Width
        ' Any other selection leaves the size and position of all three forms as they were.
        If settings1.ComboBox2.SelectedItem = "Windows Vista" Or settings1.ComboBox2.SelectedItem = "Windows 7/8/8.1 (small)" Then
            Main.Height = 30
            Main.Location = New Point(0, My.Computer.Screen.Bounds.Bottom - 30)
            Me.Height = 30
            Me.Location = New Point(0, My.Computer.Screen.Bounds.Bottom - 30)
            RAM.Height = 30
            RAM.Location = New Point(0, My.Computer.Screen.Bounds.Bottom - 30)
        ElseIf settings1.ComboBox2.SelectedItem = "Windows 7/8/8.1 (normal)" Then
            Main.Height = 40
            Main.Location = New Point(0, My.Computer.Screen.Bounds.Bottom - 40)
            Me.Height = 40
            Me.Location = New Point(0, My.Computer.Screen.Bounds.Bottom - 40)
            RAM.Height = 40
            RAM.Location = New Point(0, My.Computer.Screen.Bounds.Bottom - 40)
        End If
        ' The trackbar value is a percentage, so 80 gives an opacity of 0.8.
        Me.Opacity = settings1.TrackBar1.Value * 0.01
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The counter returns a Single, which is rounded to an Integer for the progress bar, so
        ' 37.6 shows as 38.
        ProgressBar1.Value = PerformanceCounter1.NextValue()
    End Sub


End Class
