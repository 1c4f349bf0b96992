' Plots a scrolling sweep chart of CPU use, process count and memory read from three performance
' counters. Each timer tick reads the counters, draws one segment per series from its previous
' point to the new one at the current x, then advances the x and a vertical time bar. At the
' panel's right edge the x wraps to zero and the panel is cleared. The Start/Stop button switches
' the timer on and off, and the slider sets its interval.
Option Strict On
Option Explicit On 

Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    <STAThread()> Public Shared Sub Main()
        Application.Run(New frmMain())
    End Sub

    ' Performance sweep
    Private m_sngX As Single, m_sngY As Single
    ''' <summary>
    ''' Last plotted y of each series, kept between ticks so the next segment starts where the
    ''' previous one ended.
    ''' </summary>
    Private m_sngCPUY As Single, m_sngProcsY As Single, m_sngMemY As Single
    Private penCPU As New Pen(Color.Red)
    Private penProcs As New Pen(Color.Green)
    Private penMem As New Pen(Color.Blue)
    Private penFore As New Pen(SystemColors.WindowText)
    Private penBack As New Pen(SystemColors.Control)
    Private MachineName As String = SystemInformation.ComputerName

    Private Const INCREMENT As Single = 1.0!

    Private Sub tmrClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClock.Tick

        Dim sngCPU As Single
        Dim sngProcesses As Single
        Dim sngMemory As Single

        ' The percentage becomes a 0 to 1 fraction, e.g. 25 becomes 0.25, plotted at 75% of the
        ' panel height minus one pixel.
        sngCPU = prfCPU.NextValue / 100
        sngProcesses = prfProcs.NextValue
        sngMemory = prfMem.NextValue / 1024

        DrawSweep(sngCPU, sngProcesses, sngMemory)

        lblCPU.Text = "CPU: " & sngCPU.ToString("p")
        lblProc.Text = "Processes: " & CStr(sngProcesses)
        lblMem.Text = "Memory: " & sngMemory.ToString("f0") & "KB"

    End Sub

    Private Sub DrawSweep(ByVal CPU As Single, ByVal Processes As Single, ByVal Memory As Single)
        Dim g As Graphics = pnlSweep.CreateGraphics()
        Dim y As Single
        Dim sngHeight As Single

        sngHeight = pnlSweep.Height

        ' Clear space which is about to be overwritten
        g.DrawLine(penBack, m_sngX, 0, m_sngX, sngHeight)


        ' CPU percentage
        ' --------------
        y = sngHeight - (CPU * sngHeight) - 1
        ' The segment starts one step left of the current x so it joins the previous tick's end
        ' point.
        g.DrawLine(penCPU, m_sngX - INCREMENT, m_sngCPUY, m_sngX, y)
        m_sngCPUY = y

        ' Processes
        ' ---------
        y = sngHeight - Processes
        ' One pixel above the bottom edge per process.
        g.DrawLine(penProcs, m_sngX - INCREMENT, m_sngProcsY, m_sngX, y)
        m_sngProcsY = y

        ' Memory
        ' ------
        y = sngHeight - (Memory / 10000)
        ' Memory is drawn at Memory/10000 pixels above the bottom, e.g. 500000 gives 50.
        g.DrawLine(penMem, m_sngX - INCREMENT, m_sngMemY, m_sngX, y)
        m_sngMemY = y


        ' Paint timebar...
        m_sngX += INCREMENT
        ' Past the right edge, the x restarts at zero and the whole old sweep is erased.
        If m_sngX > pnlSweep.Width Then
            m_sngX = 0
            g.Clear(SystemColors.Control)
        End If
        ' This time bar is painted over by the background line drawn at the start of the next
        ' tick.
        g.DrawLine(penFore, m_sngX, 0, m_sngX, sngHeight)
        g.Dispose()

    End Sub

    Private Sub cmdSweep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSweep.Click

        ' The button caption doubles as the running state.
        If cmdSweep.Text = "&Start" Then
            cmdSweep.Text = "&Stop"
            tmrClock.Enabled = True
        Else
            cmdSweep.Text = "&Start"
            tmrClock.Enabled = False
        End If
    End Sub

    Private Sub trkSpeed_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkSpeed.Scroll

        Dim intSpeed As Integer

        intSpeed = trkSpeed.Value
        ' Each slider step is 100 ms, e.g. value 5 gives a tick every 500 ms.
        tmrClock.Interval = intSpeed * 100

    End Sub

End Class
