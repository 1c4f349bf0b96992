' Stand-in for System.Diagnostics.PerformanceCounter: Mono has no provider for Windows' counter
' categories and refuses any machine name but ".". This one reads the same figures of this machine
' from /proc, for the three counters PerfLite (010) sweeps; only the members PerfLite calls are here.
Imports System.ComponentModel
Imports System.IO
Imports System.Linq

Namespace Global.System.Diagnostics

    Public Class PerformanceCounter
        Inherits Component
        Implements ISupportInitialize

        Public Property CategoryName As String
        Public Property CounterName As String
        Public Property InstanceName As String
        Public Property MachineName As String

        ' The processors' busy and total time, in ticks, at the last reading.
        Private lastBusy, lastTotal As Long

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Processor, % Processor Time (_Total): the percentage of time all processors were busy since
        ''' the last reading, 0 at the first. System, Processes: the number of processes. Memory,
        ''' Committed Bytes: the memory the system has committed (Committed_AS), in bytes.
        ''' </summary>
        Public Function NextValue() As Single
            Select Case CategoryName & "\" & CounterName
                Case "Processor\% Processor Time"
                    ' user nice system idle iowait irq softirq steal
                    Dim ticks As Long() = Fields(File.ReadAllLines("/proc/stat")(0)).Skip(1).Take(8).Select(AddressOf Long.Parse).ToArray()
                    Dim total As Long = ticks.Sum()
                    Dim busy As Long = total - ticks(3) - ticks(4)
                    Dim value As Single = 0
                    If lastTotal <> 0 AndAlso total > lastTotal Then value = CSng(100 * (busy - lastBusy) / (total - lastTotal))
                    lastBusy = busy
                    lastTotal = total
                    Return value
                Case "System\Processes"
                    Return New DirectoryInfo("/proc").GetDirectories().Count(Function(d) d.Name.All(AddressOf Char.IsDigit))
                Case "Memory\Committed Bytes"
                    Dim line As String = File.ReadAllLines("/proc/meminfo").First(Function(l) l.StartsWith("Committed_AS:"))
                    Return CSng(Long.Parse(Fields(line)(1)) * 1024)
                Case Else
                    Throw New InvalidOperationException("There is no counter " & CounterName & " in category " & CategoryName & " here.")
            End Select
        End Function

        Private Shared Function Fields(ByVal line As String) As String()
            Return line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        End Function

    End Class

End Namespace
