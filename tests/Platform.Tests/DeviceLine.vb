Imports System.IO

''' <summary>
''' A socat pty pair for the tests: Port is the program's end, Far the other one, where the
''' device stand-in (Start) or the test itself answers.
''' </summary>
Public Class DeviceLine
    Implements IDisposable

    Public ReadOnly Port As String = "/tmp/plt-port-" & Process.GetCurrentProcess().Id
    Public ReadOnly Far As String = "/tmp/plt-dev-" & Process.GetCurrentProcess().Id
    Private ReadOnly socat As Process
    Private device As Process

    Public Sub New()
        File.Delete(Port)
        File.Delete(Far)
        socat = Process.Start(New ProcessStartInfo("socat", $"pty,raw,echo=0,link={Port} pty,raw,echo=0,link={Far}") With {.UseShellExecute = False})
        Dim sw = Stopwatch.StartNew()
        Do Until File.Exists(Port) AndAlso File.Exists(Far) OrElse sw.ElapsedMilliseconds > 5000
            Threading.Thread.Sleep(20)
        Loop
        Platform.Spcom.Close()
        Platform.Spcom.PortName = Port
    End Sub

    ''' <summary>Starts the device stand-in on the far end with a data file made of these lines.</summary>
    Public Sub Start(ByVal ParamArray map() As String)
        Dim data As String = Path.GetTempFileName()
        File.WriteAllLines(data, map)
        Dim exe As String = Radice("stubs/Device/bin/Debug/net48/Device.exe")
        device = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" {Far} {data}") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        device.StandardOutput.ReadLine()
    End Sub

    ''' <summary>A path of the checkout (the folder holding stubs/).</summary>
    Public Shared Function Radice(ByVal nome As String) As String
        Dim dir As String = Path.GetDirectoryName(GetType(DeviceLine).Assembly.Location)
        Do Until Directory.Exists(Path.Combine(dir, "stubs"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Return Path.Combine(dir, nome)
    End Function

    ''' <summary>The lines of a data file of stubs/Device, then these.</summary>
    Public Shared Function Dati(ByVal nome As String, ByVal ParamArray altre() As String) As String()
        Return File.ReadAllLines(Radice("stubs/Device/" & nome)).Concat(altre).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Platform.Spcom.Close()
        For Each p In {device, socat}
            If p IsNot Nothing AndAlso Not p.HasExited Then p.Kill() : p.WaitForExit()
        Next
    End Sub

End Class
