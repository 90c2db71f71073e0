Imports Microsoft.Win32

Public Class Main
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The autostart entry is rewritten on every start, so the checkbox state always decides
        ' whether the per-user Run key holds the "PC Monitor" value.
        If settings1.CheckBox1.Checked = True Then
            ' Either way the entry points at the running executable, wherever it is installed.
            If System.Environment.Is64BitOperatingSystem Then
                Dim rkApp As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                rkApp.SetValue("PC Monitor", Application.ExecutablePath)
                rkApp.Close()
            Else
                Dim rkApp As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                rkApp.SetValue("PC Monitor", Application.ExecutablePath)
                rkApp.Close()
            End If
        Else
            Dim rkApp As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            ' Passing False means no exception is raised when the value does not exist.
            rkApp.DeleteValue("PC Monitor", False)
            rkApp.Close()

        End If

        Timer1.Start()
        ' The width follows the primary screen instead of the 1920 pixels set in the designer.
        Me.Width = Screen.PrimaryScreen.Bounds.Width

        ' Any other selection keeps the designer height of 40 at y = 1040. Bottom minus the height
        ' puts the bar flush with the lower screen edge: on a 1080-high screen, 30 gives y = 1050.
        If settings1.ComboBox2.SelectedItem = "Windows Vista" Or settings1.ComboBox2.SelectedItem = "Windows 7/8/8.1 (small)" Then
            Me.Height = 30
            Me.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 30)
            CPU.Height = 30
            CPU.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 30)
            RAM.Height = 30
            RAM.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 30)
        ElseIf settings1.ComboBox2.SelectedItem = "Windows 7/8/8.1 (normal)" Then
            Me.Height = 40
            Me.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 40)
            CPU.Height = 40
            CPU.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 40)
            RAM.Height = 40
            RAM.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 40)
        End If
        ' The trackbar value is read as a percentage. For example, 80 gives an opacity of 0.8,
        ' which overrides the value bound from the O3 setting.
        Opacity = settings1.TrackBar3.Value * 0.01
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' NextValue returns a Single that is rounded to an Integer, so 42.6 becomes 43. Value must
        ' stay within the bar's Minimum and Maximum, 0 to 100 by default. The first sample of a
        ' rate counter such as % User Time reads 0.
        ProgressBar1.Value = PerformanceCounter1.NextValue
        ProgressBar2.Value = PerformanceCounter2.NextValue
    End Sub
    Private Sub HideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        ' All three bar windows are hidden, and only the Show submenu brings them back.
        Hide()
        CPU.Hide()
        RAM.Hide()
    End Sub

    Private Sub OnlyCPUToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlyCPUToolStripMenuItem.Click
        Hide()
        RAM.Hide()
        CPU.Show()
        ' The hidden windows are still resized and moved, so all three stay aligned when the mode
        ' is switched later.
        CPU.Width = Screen.PrimaryScreen.Bounds.Width

        If settings1.ComboBox2.SelectedItem = "Windows Vista" Or settings1.ComboBox2.SelectedItem = "Windows 7/8/8.1 (small)" Then
            Me.Height = 30
            Me.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 30)
            CPU.Height = 30
            CPU.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 30)
            RAM.Height = 30
            RAM.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 30)
        ElseIf settings1.ComboBox2.SelectedItem = "Windows 7/8/8.1 (normal)" Then
            Me.Height = 40
            Me.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 40)
            CPU.Height = 40
            CPU.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 40)
            RAM.Height = 40
            RAM.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 40)
        End If
    End Sub

    Private Sub OnlyRAMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlyRAMToolStripMenuItem.Click
        Hide()
        RAM.Show()
        CPU.Hide()
        RAM.Width = Screen.PrimaryScreen.Bounds.Width

        If settings1.ComboBox2.SelectedItem = "Windows Vista" Or settings1.ComboBox2.SelectedItem = "Windows 7/8/8.1 (small)" Then
            Me.Height = 30
            Me.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 30)
            CPU.Height = 30
            CPU.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 30)
            RAM.Height = 30
            RAM.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 30)
        ElseIf settings1.ComboBox2.SelectedItem = "Windows 7/8/8.1 (normal)" Then
            Me.Height = 40
            Me.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 40)
            CPU.Height = 40
            CPU.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 40)
            RAM.Height = 40
            RAM.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 40)
        End If
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' Close does not end this handler, so the autostart entry is still written with the
        ' checkbox state at exit.
        Close()

        If settings1.CheckBox1.Checked = True Then
            If System.Environment.Is64BitOperatingSystem Then
                Dim rkApp As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                rkApp.SetValue("PC Monitor", Application.ExecutablePath)
                rkApp.Close()
            Else
                Dim rkApp As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                rkApp.SetValue("PC Monitor", Application.ExecutablePath)
                rkApp.Close()
            End If
        Else

            Dim rkApp As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            rkApp.DeleteValue("PC Monitor", False)
            rkApp.Close()
        End If

    End Sub

    Private Sub CPUAndRAMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CPUAndRAMToolStripMenuItem.Click
        ' This form holds both bars, so the single-bar forms are hidden.
        Show()
        RAM.Hide()
        CPU.Hide()
        Me.Width = Screen.PrimaryScreen.Bounds.Width

        If settings1.ComboBox2.SelectedItem = "Windows Vista" Or settings1.ComboBox2.SelectedItem = "Windows 7/8/8.1 (small)" Then
            Me.Height = 30
            Me.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 30)
            CPU.Height = 30
            CPU.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 30)
            RAM.Height = 30
            RAM.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 30)
        ElseIf settings1.ComboBox2.SelectedItem = "Windows 7/8/8.1 (normal)" Then
            Me.Height = 40
            Me.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 40)
            CPU.Height = 40
            CPU.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 40)
            RAM.Height = 40
            RAM.Location = New Point(0, Screen.PrimaryScreen.Bounds.Bottom - 40)
        End If
    End Sub

    Private Sub Main_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' This runs after Load, so the sizes are already set. Any other selection keeps this form
        ' showing both bars.
        If settings1.ComboBox1.SelectedItem = "CPU Platform" Then
            Me.Hide()
            CPU.Show()
        ElseIf settings1.ComboBox1.SelectedItem = "RAM Platform" Then
            Me.Hide()
            RAM.Show()
        End If
    End Sub

    Private Sub RunOnBootstatusOFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rkApp As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
        rkApp.SetValue("PC Monitor", "C:\Program Files (x86)\SelvaVan Productions\PC Monitor.exe")
        rkApp.Close()
        rkApp = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
        rkApp.DeleteValue("PC Monitor", False)

    End Sub

    Private Sub Settings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        settings1.Show()
    End Sub

End Class
