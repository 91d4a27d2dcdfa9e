' Stand-in for one audio processor unit: its whole state, and every command applied to it.
Public Class Unit
    ' How long the unit is silent while it restarts.
    Public Const RESTART_SECONDS As Integer = 3
    Public Const MODEL As String = "DalnoNor"

    Public Ip As String
    Public ReadOnly Mac As String
    Public ReadOnly Serial As String
    Public ReadOnly Version As String
    ' The unit's state, as its polls report it.
    Public State As ZES22.sZES22_INFO
    Public ReadOnly Registers As New Dictionary(Of String, Integer)
    Private defaultPreset As ZES22.sZES22_INFO
    Private silentUntil As DateTime = DateTime.MinValue
    Private socket As UdpClient
    Private ReadOnly gate As New Object

    Public Sub New(ip As String, version As String, mac As String, serial As String)
        Me.Ip = ip
        Me.Version = version
        Me.Mac = mac
        Me.Serial = serial
        State = Factory()
        defaultPreset = Factory()
    End Sub

    ' The n-th unit from "ip[,firmware[,mac[,serial]]]"; what is left out gets n's own default.
    Public Shared Function FromSpec(spec As String, n As Integer) As Unit
        Dim f As String() = spec.Split(","c)
        Return New Unit(f(0), If(f.Length > 1, f(1), "1.05"), If(f.Length > 2, f(2), "02-00-00-00-00-" & n.ToString("X2")), If(f.Length > 3, f(3), "DN" & (1000 + n)))
    End Function

    Public Sub Start()
        socket = New UdpClient(New IPEndPoint(IPAddress.Parse(Ip), UnitHost.PORT))
        socket.EnableBroadcast = True
        Dim s As UdpClient = socket
        Dim t As New Thread(Sub() ReceiveLoop(s, AddressOf Handle))
        t.IsBackground = True
        t.Start()
    End Sub

    Public Sub [Stop]()
        socket.Close()
    End Sub

    Public Shared Sub ReceiveLoop(s As UdpClient, handler As Action(Of String(), IPEndPoint))
        Dim from As New IPEndPoint(IPAddress.Any, 0)
        Do
            Dim data As Byte()
            Try
                data = s.Receive(from)
            Catch ex As SocketException
                ' An ICMP error about a client that went away; a closed socket ends the loop.
                If s.Client Is Nothing Then Exit Sub
                Continue Do
            Catch ex As Exception
                ' Closed while waiting.
                Exit Sub
            End Try
            Try
                handler(Text.Encoding.UTF8.GetString(data).Split(vbTab), New IPEndPoint(from.Address, from.Port))
            Catch ex As Exception
                Console.WriteLine(from.Address.ToString() & " command not applied: " & ex.Message)
            End Try
        Loop
    End Sub

    ' The factory settings: every value inside the range the set-up program shows.
    Private Function Factory() As ZES22.sZES22_INFO
        Dim info As ZES22.sZES22_INFO = ZES22.NewInfo()
        Dim bands As UInt16() = {63, 160, 400, 1000, 2500, 6300, 16000}
        With info.Data
            .num_entradas = 2
            .num_salidas = 2
            .Version = Version
            For i As Integer = 0 To 15
                .config_gpio(i) = True
                .level_gpio(i) = True
            Next
            .SENSE_24vI = 0.12
            .SENSE_24vV = 24.1
            .NTC_Temp1 = 35.5
            .NTC_Temp2 = 36
            .vlan_Datos = 1
            .vlan_Audio = 2
            For i As Integer = 0 To 7
                .Vumetro_Peak(i) = -60
            Next
            .cUserName = "admin"
            .cUserPass = "admin"
        End With
        For Each side In {info.Input, info.Output}
            For i As Integer = 0 To 3
                side(i).pGain = -10
                bands.CopyTo(side(i).equalizer.pFrec, 0)
                For b As Integer = 0 To 6
                    side(i).equalizer.pQSlope(b) = 141
                Next
                side(i).pFrecFiltro = 80
                side(i).pTcLim = 10
                side(i).pDecayLim = 10
                side(i).pMixerTono = -20
                side(i).pFrecTono = 1000
            Next
        Next
        info.Prio.ent_man_nivel_activacion = True
        info.Prio.address_bundle_RX_prio = 255
        info.Prio.vumetro_prio_peak = -60
        info.Cobranet.ucCM2_Salida(0) = 1
        info.Cobranet.ucCM2_Salida(1) = 2
        info.Network = New ZES22.sZES22_NETWORK With {.ucOurIPS = Ip, .ucNetMaskS = "255.0.0.0", .ucDefGWS = "0.0.0.0", .ucOurMACS = Mac}
        info.Serial.rs232_485 = True
        Return info
    End Function

    Private Sub Restart()
        silentUntil = DateTime.Now.AddSeconds(RESTART_SECONDS)
        Print("restarting")
    End Sub

    Private Sub Print(line As String)
        Console.WriteLine(Ip & " " & line)
    End Sub

    Private Function IsMe(mac As String) As Boolean
        Return mac.Replace(":", "-").ToUpperInvariant() = Me.Mac.Replace(":", "-").ToUpperInvariant()
    End Function

    Private Sub Answer(from As IPEndPoint, ParamArray parts As Object())
        Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(String.Join(vbTab, parts))
        socket.Send(bytes, bytes.Length, from)
    End Sub

    Public Sub Handle(p As String(), from As IPEndPoint)
        SyncLock gate
            ' A stopped unit, or one restarting, is silent.
            If socket.Client Is Nothing OrElse DateTime.Now < silentUntil Then Exit Sub
            Select Case p(0)
                Case "POLL"
                    Answer(from, "STATE", ZES22.Pack(State))
                    Exit Sub
                Case "DISCOVER"
                    Dim target As IPEndPoint = If(CBool(p(1)), from, New IPEndPoint(IPAddress.Parse("127.255.255.255"), from.Port))
                    Answer(target, "DEVICE", Ip, Mac, MODEL, Serial, Version)
                Case "IDENTIFY"
                    If Not IsMe(p(1)) Then Exit Sub
                    Print("identify: LEDs blinking for " & p(2) & " s")
                    Exit Sub
                Case "FACTORY"
                    If Not IsMe(p(1)) Then Exit Sub
                    State = Factory()
                    Registers.Clear()
                    Restart()
                Case "SETIP"
                    If Not IsMe(p(1)) Then Exit Sub
                    Dim address As IPAddress = IPAddress.Parse(p(2))
                    If Not ZES22.IsLoopback(address) Then
                        Print("set IP " & p(2) & ": not a loopback address, the unit stays here")
                        Exit Sub
                    End If
                    socket.Close()
                    Ip = address.ToString()
                    State.Network.ucOurIPS = Ip
                    Start()
                Case Else
                    Apply(p, from)
            End Select
            Print(Left(String.Join(" ", p), 80))
        End SyncLock
    End Sub

    Private Sub Apply(p As String(), from As IPEndPoint)
        Dim a As Integer
        Integer.TryParse(If(p.Length > 1, p(1), ""), a)
        With State
            Select Case p(0)
                Case "GAIN" : Channels(p(2))(a - 1).pGain = CInt(p(3))
                Case "GAINLINE" : .Output(a - 1).pGainLine = CInt(p(2))
                Case "EQ"
                    With Channels(p(2))(a - 1).equalizer
                        .pBoost(CInt(p(3)) - 1) = CSByte(p(4))
                        .pFrec(CInt(p(3)) - 1) = CUShort(p(5))
                        .pQSlope(CInt(p(3)) - 1) = CUShort(p(6))
                    End With
                Case "EQON" : Channels(p(2))(a - 1).equalizer.pEnableEq = CBool(p(3))
                Case "LIMON" : .Output(a - 1).pEnableLim = CBool(p(2))
                Case "FILTERON" : .Output(a - 1).pEnableFiltro = CBool(p(2))
                Case "TONEON" : .Output(a - 1).pEnableTono = CBool(p(2))
                Case "LIMTC" : .Output(a - 1).pTcLim = CInt(p(2))
                Case "LIMDECAY" : .Output(a - 1).pDecayLim = CInt(p(2))
                Case "LIMTHRESHOLD" : .Output(a - 1).pThressHoldLim = CInt(p(2))
                Case "FILTER"
                    .Output(a - 1).pFrecFiltro = CInt(p(2))
                    .Output(a - 1).pGainFiltro = CInt(p(3))
                Case "TONEFREQ" : .Output(a - 1).pFrecTono = CInt(p(2))
                Case "TONEGAIN" : .Output(a - 1).pMixerTono = CInt(p(2))
                Case "MUTE" : .Data.Mute(a - 1) = CBool(p(2))
                Case "PHANTOM" : .Data.phantom(a - 1) = CBool(p(2))
                Case "BOOST" : .Data.boost(a - 1) = CBool(p(2))
                Case "ATT" : .Data.att(a - 1) = CBool(p(2))
                Case "PRIOGAIN" : .Prio.gainPrio = a
                Case "PRIOLEVEL" : .Prio.ent_man_nivel_activacion = CBool(p(1))
                Case "PRIOTXON" : .Prio.cobranet_prio_TX_habilitada = CBool(p(1))
                Case "PRIORXON" : .Prio.cobranet_prio_RX_habilitada = CBool(p(1))
                Case "PRIOTXBUNDLE" : .Prio.address_bundle_TX_prio = a
                Case "PRIORXBUNDLE" : .Prio.address_bundle_RX_prio = a
                Case "PRIOTXSUBMAP" : .Prio.submap_TX_prio = a
                Case "PRIORXSUBMAP" : .Prio.submap_RX_prio = a
                Case "LOCALFIRST" : .Prio.local_prio_first = a = 1
                Case "NUMINPUTS"
                    .Data.num_entradas = CByte(a)
                    .Data.num_salidas = CByte(4 - a)
                Case "RESET" : Restart()
                Case "OUTPUT" : .Cobranet.ucCM2_Salida(a - 1) = CByte(p(2))
                Case "BUNDLE"
                    If CBool(p(3)) Then .Cobranet.usCM2_RxBundle(a - 1) = CUShort(p(2)) Else .Cobranet.usCM2_TxBundle(a - 1) = CUShort(p(2))
                Case "SUBMAP"
                    If CBool(p(4)) Then .Cobranet.ucCM2_RxSubMap(a - 1, CInt(p(2)) - 1) = CByte(p(3)) Else .Cobranet.ucCM2_TxSubMap(a - 1, CInt(p(2)) - 1) = CByte(p(3))
                Case "GPIOIO"
                    .Data.config_gpio(a - 1) = CBool(p(2))
                    .Data.level_gpio(a - 1) = CBool(p(3))
                Case "GPIO" : .Data.active_gpio(a - 1) = CBool(p(2))
                Case "MAN24V" : .Data.MAN_24V = CBool(p(1))
                Case "RS232" : .Serial.rs232_485 = CBool(p(1))
                Case "VLANDATA" : .Data.vlan_Datos = a
                Case "VLANAUDIO" : .Data.vlan_Audio = a
                Case "PRESET"
                    If a = 1 Then State = ZES22.Unpack(ZES22.Pack(defaultPreset))
                    If a = 2 Then defaultPreset = ZES22.Unpack(ZES22.Pack(State))
                    If a = 3 Then State = Factory()
                    If a <> 2 Then Restart()
                Case "LOADPRESET"
                    Dim preset As ZES22.sZES22_INFO = ZES22.Unpack(p(1))
                    State.Input = preset.Input
                    State.Output = preset.Output
                    State.Prio = preset.Prio
                    State.Cobranet = preset.Cobranet
                    Restart()
                Case "REGSET" : Registers(p(3) & ":" & p(1)) = CInt(p(2))
                Case "REGGET"
                    Dim value As Integer = 0
                    Registers.TryGetValue(p(2) & ":" & p(1), value)
                    Answer(from, "REG", value)
                Case Else
                    Print("unknown command " & p(0))
            End Select
        End With
    End Sub

    ' The input or the output channels, as a command names them.
    Private Function Channels(isInput As String) As ZES22.sZES22_CHANNEL()
        Return If(CBool(isInput), State.Input, State.Output)
    End Function
End Class
