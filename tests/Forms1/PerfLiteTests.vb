Imports PerfLite

''' <summary>010: Start sweeps the processor, process and memory counters into the panel and the labels, Stop stops, the slider sets the speed.</summary>
Public Class PerfLiteTests

    <Fact>
    Public Sub StartSweepsTheCountersIntoTheLabelsAndStopStops()
        Dim ui As New Ui()
        ui.When("PerfLite",
            Sub(f)
                Dim m = CType(f, frmMain)
                ' Start begins the sweep and turns the button's caption into &Stop.
                m.cmdSweep.PerformClick()
                Assert.Equal("&Stop", m.cmdSweep.Text)
                ' The labels are filled on timer ticks, so the message loop runs until the process
                ' label gains a number.
                Ui.WaitFor(Function() m.lblProc.Text <> "Processes:")
                Dim processes = CInt(m.lblProc.Text.Substring("Processes: ".Length))
                ' Processes start and end between the program's count and this one, so a margin of
                ' 50 either way is allowed.
                Assert.InRange(processes, Process.GetProcesses().Length - 50, Process.GetProcesses().Length + 50)
                Assert.Matches("^Memory: [1-9][0-9]*KB$", m.lblMem.Text)
                ' Memory must be a positive whole number of KB. CPU is a decimal with an optional
                ' space before %.
                Assert.Matches("^CPU: [0-9.]+ ?%$", m.lblCPU.Text)
                m.cmdSweep.PerformClick()
                Assert.Equal("&Start", m.cmdSweep.Text)
                ' Stop must also disable the sweep timer.
                Assert.False(m.tmrClock.Enabled)
                m.Close()
            End Sub)
        ui.Run(AddressOf frmMain.Main)
    End Sub

    <Fact>
    Public Sub SliderSetsTheInterval()
        Dim ui As New Ui()
        ui.When("PerfLite",
            Sub(f)
                Dim m = CType(f, frmMain)
                ' Two presses of the Left key, through the slider's own message handling.
                Dim press = Message.Create(m.trkSpeed.Handle, &H100, New IntPtr(Keys.Left), IntPtr.Zero)
                Dim wndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                wndProc.Invoke(m.trkSpeed, {press})
                wndProc.Invoke(m.trkSpeed, {press})
                ' Two Left presses leave the slider at 8, and the timer interval follows as value
                ' × 100 ms, so 800.
                Assert.Equal(8, m.trkSpeed.Value)
                Assert.Equal(800, m.tmrClock.Interval)
                m.Close()
            End Sub)
        ui.Run(AddressOf frmMain.Main)
    End Sub
End Class
