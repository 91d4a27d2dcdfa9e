' Stand-in for the audio processor unit (not to be had here): plays one or more units on loopback
' addresses at UDP port 60000 and prints one line per command it applies.
' Usage: UnitStandIn [ip[,firmware[,mac[,serial]]]] ...   (default: one unit at 127.0.0.1, firmware 1.05)
Public Module Program
    Public Sub Main(args As String())
        Dim units As New List(Of Unit)
        For Each arg In If(args.Length = 0, {"127.0.0.1"}, args)
            units.Add(Unit.FromSpec(arg, units.Count + 1))
        Next
        Dim host As New UnitHost(units)
        host.Start()
        For Each u In units
            Console.WriteLine(u.Ip & " unit " & u.Mac & " serial " & u.Serial & " firmware " & u.Version & " ready")
        Next
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module

' Listens on the loopback broadcast address for discovery and hands each request to every unit.
Public Class UnitHost
    Public Const PORT As Integer = 60000
    Public ReadOnly Units As List(Of Unit)
    Private broadcast As UdpClient

    Public Sub New(units As List(Of Unit))
        Me.Units = units
    End Sub

    Public Sub Start()
        For Each u In Units
            u.Start()
        Next
        broadcast = New UdpClient(New IPEndPoint(IPAddress.Parse("127.255.255.255"), PORT))
        Dim t As New Thread(Sub() Unit.ReceiveLoop(broadcast, Sub(parts, from) Units.ForEach(Sub(u) u.Handle(parts, from))))
        t.IsBackground = True
        t.Start()
    End Sub

    Public Sub [Stop]()
        broadcast.Close()
        For Each u In Units
            u.Stop()
        Next
    End Sub
End Class
