Imports System.Threading
Imports Microsoft.Win32

' What Windows would hold for the program: the per-user Run key and the memory counter, under the
' English name that Windows takes in every display language, with a value chosen here.
Public Class WindowsFixture
    Public Const MemoryInUse As Integer = 37

    Public Sub New()
        Registry.CurrentUser.CreateSubKey(RunKey).Close()
        If Not PerformanceCounterCategory.Exists("Memory") Then
            PerformanceCounterCategory.Create("Memory", "", PerformanceCounterCategoryType.SingleInstance, "% Committed Bytes In Use", "")
        End If
        Dim counter As New PerformanceCounter("Memory", "% Committed Bytes In Use", False)
        counter.RawValue = MemoryInUse
    End Sub

    Public Const RunKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"

    Public Shared Function RunValue() As Object
        Using key = Registry.CurrentUser.OpenSubKey(RunKey)
            Return key.GetValue("PC Monitor")
        End Using
    End Function
End Class

Public Class JobTests
    Implements IClassFixture(Of WindowsFixture)

    ' Each job runs on a thread of its own, so My.Forms gives it new forms, with the settings at
    ' their defaults; the processor is kept busy meanwhile, so its counter reads above 0.
    Private Shared Sub OnUi(job As Action)
        Dim failure As Exception = Nothing
        Dim done As Boolean
        Dim ui As New Thread(Sub()
                                 Try
                                     My.Settings.Reset()
                                     job()
                                 Catch ex As Exception
                                     failure = ex
                                 Finally
                                     For Each f In Application.OpenForms.Cast(Of Form).ToArray()
                                         f.Dispose()
                                     Next
                                     done = True
                                 End Try
                             End Sub)
        Dim busy As New Thread(Sub()
                                   While Not done
                                   End While
                               End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        busy.Start()
        ui.Join()
        busy.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ' Lets the forms' timers tick.
    Private Shared Sub Pump(milliseconds As Integer)
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    Private Shared ReadOnly Property Bottom As Integer
        Get
            Return Screen.PrimaryScreen.Bounds.Bottom
        End Get
    End Property

    <Fact>
    Public Sub StartShowsFullWidthBarFollowingTheCounters()
        OnUi(Sub()
                 My.Forms.Main.Show()
                 Pump(2500)
                 Assert.Equal(Screen.PrimaryScreen.Bounds.Width, My.Forms.Main.Width)
                 Assert.Equal(Bottom, My.Forms.Main.Bottom)
                 Assert.Equal(40, My.Forms.Main.Height)
                 Assert.InRange(My.Forms.Main.ProgressBar1.Value, 1, 100)
                 Assert.Equal(WindowsFixture.MemoryInUse, My.Forms.Main.ProgressBar2.Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub TaskbarStyleSetsTheHeightOfAllThreeWindows()
        ' Whichever window starts, its Load places all three.
        For Each style In {"Windows Vista", "Windows 7/8/8.1 (small)", "Windows 7/8/8.1 (normal)"}
            For Each starter In {"Main", "CPU", "RAM"}
                OnUi(Sub()
                         My.Forms.settings1.ComboBox2.SelectedItem = style
                         Dim windows As Form() = {My.Forms.Main, My.Forms.CPU, My.Forms.RAM}
                         windows.First(Function(w) w.Name = starter).Show()
                         Dim height = If(style.EndsWith("(normal)"), 40, 30)
                         For Each window In windows
                             Assert.Equal(height, window.Height)
                             Assert.Equal(Bottom, window.Bottom)
                         Next
                     End Sub)
            Next
        Next
    End Sub

    <Fact>
    Public Sub StartWindowShowsOnlyTheChosenWindow()
        For Each choice In {"CPU Platform", "RAM Platform", "CPU and RAM Platform"}
            OnUi(Sub()
                     My.Forms.settings1.ComboBox1.SelectedItem = choice
                     My.Forms.Main.Show()
                     Pump(300)
                     Dim shown = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).Select(Function(f) f.Name)
                     Assert.Equal({If(choice = "CPU and RAM Platform", "Main", choice.Split(" "c)(0))}, shown)
                 End Sub)
        Next
    End Sub

    <Fact>
    Public Sub TrackBarsSetTheOpacityOfTheirWindows()
        OnUi(Sub()
                 My.Forms.settings1.TrackBar1.Value = 80
                 My.Forms.settings1.TrackBar2.Value = 70
                 My.Forms.settings1.TrackBar3.Value = 60
                 Assert.Equal(0.8, My.Settings.O1, 6)
                 My.Forms.CPU.Show()
                 My.Forms.RAM.Show()
                 My.Forms.Main.Show()
                 Assert.Equal(0.8, My.Forms.CPU.Opacity, 6)
                 Assert.Equal(0.7, My.Forms.RAM.Opacity, 6)
                 Assert.Equal(0.6, My.Forms.Main.Opacity, 6)
             End Sub)
    End Sub

    <Fact>
    Public Sub AutostartWritesOrDeletesTheRunValueAtStartAndClose()
        For Each atStart In {False, True}
            OnUi(Sub()
                     My.Forms.settings1.CheckBox1.Checked = atStart
                     My.Forms.Main.Show()
                     If atStart Then
                         Assert.Equal(Application.ExecutablePath, WindowsFixture.RunValue())
                     Else
                         Assert.Null(WindowsFixture.RunValue())
                     End If
                     My.Forms.settings1.CheckBox1.Checked = Not atStart
                     My.Forms.Main.CloseToolStripMenuItem.PerformClick()
                     If atStart Then
                         Assert.Null(WindowsFixture.RunValue())
                     Else
                         Assert.Equal(Application.ExecutablePath, WindowsFixture.RunValue())
                     End If
                 End Sub)
        Next
    End Sub

    <Fact>
    Public Sub TrayMenuHidesShowsAndCloses()
        OnUi(Sub()
                 Dim main = My.Forms.Main
                 main.Show()
                 Pump(300)
                 Dim visible = Function() {main.Visible, My.Forms.CPU.Visible, My.Forms.RAM.Visible}
                 main.OnlyCPUToolStripMenuItem.PerformClick()
                 Pump(2500)
                 Assert.Equal({False, True, False}, visible())
                 Assert.InRange(My.Forms.CPU.ProgressBar1.Value, 1, 100)
                 main.OnlyRAMToolStripMenuItem.PerformClick()
                 Pump(1500)
                 Assert.Equal({False, False, True}, visible())
                 Assert.Equal(WindowsFixture.MemoryInUse, My.Forms.RAM.ProgressBar1.Value)
                 main.HideToolStripMenuItem.PerformClick()
                 Assert.Equal({False, False, False}, visible())
                 main.CPUAndRAMToolStripMenuItem.PerformClick()
                 Assert.Equal({True, False, False}, visible())
                 main.SettingsToolStripMenuItem.PerformClick()
                 Assert.True(My.Forms.settings1.Visible)
                 main.CloseToolStripMenuItem.PerformClick()
                 Assert.True(main.IsDisposed)
             End Sub)
    End Sub

    <Fact>
    Public Sub ChoicesInSettingsAreKeptInMySettings()
        OnUi(Sub()
                 My.Forms.settings1.CheckBox1.Checked = True
                 My.Forms.settings1.ComboBox1.SelectedItem = "RAM Platform"
                 My.Forms.settings1.ComboBox2.SelectedItem = "Windows Vista"
                 My.Forms.settings1.TrackBar3.Value = 45
                 Assert.Equal({"True", "1", "0", "0.45"},
                              {My.Settings.Autostart.ToString(), My.Settings.StartWindow.ToString(), My.Settings.TaskbarStyle.ToString(), My.Settings.O3.ToString()})
                 My.Forms.settings1 = Nothing
                 Dim again = My.Forms.settings1
                 Assert.Equal({"True", "RAM Platform", "Windows Vista", "45"},
                              {again.CheckBox1.Checked.ToString(), again.ComboBox1.SelectedItem, again.ComboBox2.SelectedItem, again.TrackBar3.Value.ToString()})
             End Sub)
    End Sub
End Class
