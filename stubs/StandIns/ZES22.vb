' Stand-in for the maker's device SDK (MELDAREL.Device.ZES22), which is not to be had here. It talks
' UDP to the unit (here the device stand-in, stubs/UnitStandIn), polls it and keeps the last state the
' unit reported. It only sends to loopback addresses, where the stand-in units live.
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Threading

Namespace MELDAREL.Device

    Public Class ZES22

        <Serializable> Public Structure sZES22_EQUALIZER
            Public pEnableEq As Boolean
            Public pBoost() As SByte
            Public pFrec() As UInt16
            Public pQSlope() As UInt16
        End Structure

        <Serializable> Public Structure sZES22_CHANNEL
            Public pGain As Integer
            Public equalizer As sZES22_EQUALIZER
            Public pEnableFiltro As Boolean
            Public pFrecFiltro As Integer
            Public pGainFiltro As Integer
            Public pEnableLim As Boolean
            Public pThressHoldLim As Integer
            Public pTcLim As Integer
            Public pDecayLim As Integer
            Public pEnableTono As Boolean
            Public pMixerTono As Integer
            Public pFrecTono As Integer
            Public pGainLine As Integer
        End Structure

        <Serializable> Public Structure sZES22_DATA
            Public num_entradas As Byte
            Public num_salidas As Byte
            Public Version As String
            Public config_gpio() As Boolean
            Public level_gpio() As Boolean
            Public active_gpio() As Boolean
            Public value_gpio() As Boolean
            Public SENSE_24vI As Single
            Public SENSE_24vV As Single
            Public SENSE_24V_State As Byte
            Public NTC_Temp1 As Single
            Public NTC_Temp2 As Single
            Public NTC_Fan As Integer
            Public vlan_Datos As Integer
            Public vlan_Audio As Integer
            Public phantom() As Boolean
            Public boost() As Boolean
            Public att() As Boolean
            Public MAN_24V As Boolean
            Public Vumetro_Peak() As Single
            Public Mute() As Boolean
            Public Errores() As Boolean
            Public cUserName As String
            Public cUserPass As String
        End Structure

        <Serializable> Public Structure sZES22_PRIO
            Public gainPrio As Integer
            Public cobranet_prio_TX_habilitada As Boolean
            Public cobranet_prio_RX_habilitada As Boolean
            Public cobranet_prio_RX_running As Boolean
            Public ent_man_nivel_activacion As Boolean
            Public Activa As Boolean
            Public address_bundle_TX_prio As Integer
            Public address_bundle_RX_prio As Integer
            Public submap_TX_prio As Integer
            Public submap_RX_prio As Integer
            Public local_prio_first As Boolean
            Public vumetro_prio_peak As Single
        End Structure

        <Serializable> Public Structure sZES22_COBRANET
            Public ucCM2_RxSubMap(,) As Byte
            Public usCM2_RxBundle() As UInt16
            Public ucCM2_TxSubMap(,) As Byte
            Public usCM2_TxBundle() As UInt16
            ' Source of each output: 0 none, 1..8 local, 9..16 CobraNet.
            Public ucCM2_Salida() As Byte
        End Structure

        <Serializable> Public Structure sZES22_NETWORK
            Public ucOurIPS As String
            Public ucNetMaskS As String
            Public ucDefGWS As String
            Public ucOurMACS As String
        End Structure

        <Serializable> Public Structure sZES22_SERIAL
            Public rs232_485 As Boolean
        End Structure

        <Serializable> Public Structure sZES22_INFO
            Public Data As sZES22_DATA
            Public Input() As sZES22_CHANNEL
            Public Output() As sZES22_CHANNEL
            Public Prio As sZES22_PRIO
            Public Cobranet As sZES22_COBRANET
            Public Network As sZES22_NETWORK
            Public Serial As sZES22_SERIAL
        End Structure

        Public Event receive_Data_Debug_ADAU(ByVal Datos As Byte)

        ' Answers older than this mean the unit is gone.
        Private Const LINK_TIMEOUT_MS As Integer = 2000
        Private Const POLL_MS As Integer = 300

        Private ReadOnly gate As New Object
        Private client As UdpClient
        Private pollTimer As Timer
        Private lastState As sZES22_INFO = NewInfo()
        Private lastAnswer As DateTime = DateTime.MinValue
        Private ReadOnly log As New List(Of String)

        Public ReadOnly Property Sinc_Connect As Boolean
            Get
                Return (DateTime.Now - lastAnswer).TotalMilliseconds < LINK_TIMEOUT_MS
            End Get
        End Property

        Public ReadOnly Property Info As sZES22_INFO
            Get
                SyncLock gate
                    Return lastState
                End SyncLock
            End Get
        End Property

        Public Sub foConnect(ByVal ip As String, ByVal port As Integer)
            pClose()
            Dim address As IPAddress = IPAddress.Parse(ip)
            AddLog("Connect " & ip & ":" & port)
            If Not IsLoopback(address) Then
                AddLog("Not sent: " & ip & " is outside 127.0.0.0/8")
                Exit Sub
            End If
            client = New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
            client.Connect(address, port)
            Dim t As New Thread(AddressOf ReceiveLoop)
            t.IsBackground = True
            t.Start(client)
            pollTimer = New Timer(Sub() Send("POLL"), Nothing, 0, POLL_MS)
        End Sub

        Public Sub pClose()
            If pollTimer IsNot Nothing Then pollTimer.Dispose()
            pollTimer = Nothing
            If client IsNot Nothing Then
                client.Close()
                AddLog("Closed")
            End If
            client = Nothing
            lastAnswer = DateTime.MinValue
        End Sub

        Public Function fsGetZES22Log() As String
            SyncLock log
                Return String.Join(vbCrLf, log)
            End SyncLock
        End Function

        Public Sub foSetGain(ch As Byte, isInput As Boolean, value As Integer)
            Send("GAIN", ch, isInput, value)
        End Sub

        Public Sub foSetGainOutputLinear(ch As Byte, value As Integer)
            Send("GAINLINE", ch, value)
        End Sub

        Public Sub foSetEqualizer(ch As Byte, isInput As Boolean, band As Byte, boost As SByte, freq As UInt16, q As UInt16)
            Send("EQ", ch, isInput, band, boost, freq, q)
        End Sub

        Public Sub foSetEnableEqualizer(ch As Byte, isInput As Boolean, enable As Boolean)
            Send("EQON", ch, isInput, enable)
        End Sub

        Public Sub foSetEnableLimiter(ch As Byte, enable As Boolean)
            Send("LIMON", ch, enable)
        End Sub

        Public Sub foSetEnableFilter(ch As Byte, enable As Boolean)
            Send("FILTERON", ch, enable)
        End Sub

        Public Sub foSetEnableTone(ch As Byte, enable As Boolean)
            Send("TONEON", ch, enable)
        End Sub

        Public Sub foSetTCLimiter(ch As Byte, value As Integer)
            Send("LIMTC", ch, value)
        End Sub

        Public Sub foSetDecayLimiter(ch As Byte, value As Integer)
            Send("LIMDECAY", ch, value)
        End Sub

        Public Sub foSetThresholdLimiter(ch As Byte, value As Integer)
            Send("LIMTHRESHOLD", ch, value)
        End Sub

        Public Sub foSetFilter(ch As Byte, freq As Integer, gain As Integer)
            Send("FILTER", ch, freq, gain)
        End Sub

        Public Sub foSetFrecTone(ch As Byte, freq As Integer)
            Send("TONEFREQ", ch, freq)
        End Sub

        Public Sub foSetGainTone(ch As Byte, gain As Integer)
            Send("TONEGAIN", ch, gain)
        End Sub

        Public Sub foSetMute(ch As Byte, mute As Boolean)
            Send("MUTE", ch, mute)
        End Sub

        Public Sub foSetPhantomEnable(ch As Byte, enable As Boolean)
            Send("PHANTOM", ch, enable)
        End Sub

        Public Sub foSetBoost(ch As Byte, enable As Boolean)
            Send("BOOST", ch, enable)
        End Sub

        Public Sub foSetAtt(ch As Byte, enable As Boolean)
            Send("ATT", ch, enable)
        End Sub

        Public Sub foSetGainPrio(gain As Integer)
            Send("PRIOGAIN", gain)
        End Sub

        Public Sub foSetPrioActiveLevel(at5V As Boolean)
            Send("PRIOLEVEL", at5V)
        End Sub

        Public Sub foSetCobraNetTXPrioEnable(enable As Boolean)
            Send("PRIOTXON", enable)
        End Sub

        Public Sub foSetCobraNetRXPrioEnable(enable As Boolean)
            Send("PRIORXON", enable)
        End Sub

        Public Sub foSetCobraNetTXPrioBundleAddr(bundle As Integer)
            Send("PRIOTXBUNDLE", bundle)
        End Sub

        Public Sub foSetCobraNetRXPrioBundleAddr(bundle As Integer)
            Send("PRIORXBUNDLE", bundle)
        End Sub

        Public Sub foSetCobraNetTXPrioSubMap(subMap As Integer)
            Send("PRIOTXSUBMAP", subMap)
        End Sub

        Public Sub foSetCobraNetRXPrioSubMap(subMap As Integer)
            Send("PRIORXSUBMAP", subMap)
        End Sub

        Public Sub foSetLocalPriorityFirst(value As Byte)
            Send("LOCALFIRST", value)
        End Sub

        ' Outputs become 4 - n; the unit takes the new model on its next restart.
        Public Sub foSetNumInputs(n As Byte)
            Send("NUMINPUTS", n)
        End Sub

        Public Sub foSetSoftwareReset()
            Send("RESET")
        End Sub

        Public Sub foSetOutput(output As Byte, source As Byte)
            Send("OUTPUT", output, source)
        End Sub

        Public Sub foSetBundleCobraNet(slot As Byte, bundle As UInt16, isRx As Boolean)
            Send("BUNDLE", slot, bundle, isRx)
        End Sub

        Public Sub foSetSubMapCobraNet(slot As Byte, channel As Byte, localId As Byte, isRx As Boolean)
            Send("SUBMAP", slot, channel, localId, isRx)
        End Sub

        Public Sub foSetGPIO_IO(id As Integer, isInput As Boolean, activeAt5V As Boolean)
            Send("GPIOIO", id, isInput, activeAt5V)
        End Sub

        Public Sub foSetGPIO(id As Integer, enable As Boolean)
            Send("GPIO", id, enable)
        End Sub

        Public Sub foSetMan24V(enable As Boolean)
            Send("MAN24V", enable)
        End Sub

        Public Sub foSetRS232_485(rs232 As Boolean)
            Send("RS232", rs232)
        End Sub

        Public Sub foSetIDVLANDatos(id As Integer)
            Send("VLANDATA", id)
        End Sub

        Public Sub foSetIDVLANAudio(id As Integer)
            Send("VLANAUDIO", id)
        End Sub

        ' mode 1 loads the unit's default and restarts, 2 stores the current settings as default,
        ' 3 loads the factory settings and restarts.
        Public Sub foSetPresets(bank As Integer, store As Boolean, mode As Byte)
            Send("PRESET", mode)
        End Sub

        Public Sub foSetSaveFilePreset(fileName As String)
            File.WriteAllText(fileName, Pack(Info))
            AddLog("Preset saved to " & fileName)
        End Sub

        ' "state" is 1 when the file fits the unit's model and was sent (the unit restarts); else the
        ' unit is left alone and numInputs holds the file's input count.
        Public Function foSetLoadFilePreset(fileName As String, ByRef numInputs As Integer) As Dictionary(Of String, Integer)
            Dim text As String = File.ReadAllText(fileName)
            Dim preset As sZES22_INFO = Unpack(text)
            Dim result As New Dictionary(Of String, Integer)
            numInputs = preset.Data.num_entradas
            If numInputs = Info.Data.num_entradas Then
                Send("LOADPRESET", text)
                result("state") = 1
            Else
                AddLog("Preset " & fileName & " is for " & numInputs & " inputs: not loaded")
                result("state") = 0
            End If
            Return result
        End Function

        Public Sub set_Reg_ADAU(address As Integer, data As Integer, dsp As Object)
            Send("REGSET", address, data, dsp)
        End Sub

        ' The answer arrives as receive_Data_Debug_ADAU.
        Public Sub get_Reg_ADAU(address As Integer, dsp As Object)
            Send("REGGET", address, dsp)
        End Sub

        Private Sub Send(ParamArray parts As Object())
            Dim c As UdpClient = client
            If c Is Nothing Then Exit Sub
            If parts(0) <> "POLL" Then AddLog("-> " & Left(String.Join(" ", parts), 80))
            Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(String.Join(vbTab, parts))
            Try
                c.Send(bytes, bytes.Length)
            Catch ex As Exception
                ' A closed socket or an unreachable unit: the link state shows it.
            End Try
        End Sub

        Private Sub ReceiveLoop(state As Object)
            Dim c As UdpClient = state
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Do
                Dim parts As String()
                Try
                    parts = Text.Encoding.UTF8.GetString(c.Receive(from)).Split(vbTab)
                Catch ex As Exception
                    ' No unit there yet, or the connection was closed.
                    If client Is c Then Continue Do
                    Exit Sub
                End Try
                Select Case parts(0)
                    Case "STATE"
                        Dim received As sZES22_INFO = Unpack(parts(1))
                        SyncLock gate
                            lastState = received
                        End SyncLock
                        lastAnswer = DateTime.Now
                    Case "REG"
                        RaiseEvent receive_Data_Debug_ADAU(CByte(CInt(parts(1)) And &HFF))
                End Select
            Loop
        End Sub

        Private Sub AddLog(line As String)
            SyncLock log
                log.Add(DateTime.Now.ToString("HH:mm:ss ") & line)
                If log.Count > 100 Then log.RemoveAt(0)
            End SyncLock
        End Sub

        Friend Shared Function IsLoopback(address As IPAddress) As Boolean
            Return address.AddressFamily = AddressFamily.InterNetwork AndAlso address.GetAddressBytes()(0) = 127
        End Function

        ' A blank state with every table at the size the unit has.
        Friend Shared Function NewInfo() As sZES22_INFO
            Dim info As New sZES22_INFO
            With info.Data
                .Version = ""
                .config_gpio = New Boolean(15) {}
                .level_gpio = New Boolean(15) {}
                .active_gpio = New Boolean(15) {}
                .value_gpio = New Boolean(15) {}
                .phantom = New Boolean(3) {}
                .boost = New Boolean(3) {}
                .att = New Boolean(3) {}
                .Vumetro_Peak = New Single(7) {}
                .Mute = New Boolean(3) {}
                .Errores = New Boolean(16) {}
                .cUserName = ""
                .cUserPass = ""
            End With
            info.Input = NewChannels()
            info.Output = NewChannels()
            With info.Cobranet
                .ucCM2_RxSubMap = New Byte(7, 7) {}
                .usCM2_RxBundle = New UInt16(7) {}
                .ucCM2_TxSubMap = New Byte(3, 7) {}
                .usCM2_TxBundle = New UInt16(3) {}
                .ucCM2_Salida = New Byte(15) {}
            End With
            info.Network = New sZES22_NETWORK With {.ucOurIPS = "", .ucNetMaskS = "", .ucDefGWS = "", .ucOurMACS = ""}
            Return info
        End Function

        Private Shared Function NewChannels() As sZES22_CHANNEL()
            Dim channels(3) As sZES22_CHANNEL
            For i As Integer = 0 To 3
                channels(i).equalizer.pBoost = New SByte(6) {}
                channels(i).equalizer.pFrec = New UInt16(6) {}
                channels(i).equalizer.pQSlope = New UInt16(6) {}
            Next
            Return channels
        End Function

        ' The unit's state as one line of text, as it travels in answers and preset files.
        Friend Shared Function Pack(info As sZES22_INFO) As String
            Using stream As New MemoryStream
                Call New BinaryFormatter().Serialize(stream, info)
                Return Convert.ToBase64String(stream.ToArray())
            End Using
        End Function

        Friend Shared Function Unpack(text As String) As sZES22_INFO
            Using stream As New MemoryStream(Convert.FromBase64String(text.Trim()))
                Return CType(New BinaryFormatter().Deserialize(stream), sZES22_INFO)
            End Using
        End Function
    End Class
End Namespace
