' Stand-in for the maker's discovery SDK (LDA.Tools.LDA_Discover), which is not to be had here. It
' asks units over UDP who they are and sends them identify, factory reset and set-IP requests by MAC.
' Broadcasts go to 127.255.255.255, the loopback network where the device stand-in lives.
Namespace LDA.Tools

    Public Class LDA_Discover

        Public Structure sLDA_DEVICE
            Public IP As String
            Public MAC As String
            Public model As String
            Public serial As String
            Public fwVer As String
        End Structure

        ' How long Discover collects answers.
        Private Const ANSWER_WAIT_MS As Integer = 400
        Private Shared ReadOnly LoopbackBroadcast As IPAddress = IPAddress.Parse("127.255.255.255")

        Private ReadOnly socket As UdpClient
        Private ReadOnly port As Integer
        Private unicastTarget As IPEndPoint
        Private found As New List(Of sLDA_DEVICE)

        Public Sub New(ByVal port As Integer)
            Me.port = port
            socket = New UdpClient(New IPEndPoint(IPAddress.Any, 0))
            socket.EnableBroadcast = True
        End Sub

        Public Sub ConfigUnicast(ByVal ip As String, ByVal port As Integer)
            unicastTarget = New IPEndPoint(IPAddress.Parse(ip), port)
        End Sub

        Public Sub Discover(ByVal unicastSend As Boolean, ByVal unicastResponse As Boolean)
            found = New List(Of sLDA_DEVICE)
            Send(unicastSend, "DISCOVER", unicastResponse)
            Dim until As DateTime = DateTime.Now.AddMilliseconds(ANSWER_WAIT_MS)
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Do While DateTime.Now < until
                socket.Client.ReceiveTimeout = Math.Max(1, CInt((until - DateTime.Now).TotalMilliseconds))
                Try
                    Dim parts As String() = Text.Encoding.UTF8.GetString(socket.Receive(from)).Split(vbTab)
                    If parts(0) = "DEVICE" AndAlso parts.Length = 6 Then
                        found.Add(New sLDA_DEVICE With {.IP = parts(1), .MAC = parts(2), .model = parts(3), .serial = parts(4), .fwVer = parts(5)})
                    End If
                Catch ex As SocketException
                    ' Time is up, or an ICMP error from a unicast target with no unit.
                End Try
            Loop
        End Sub

        Public Function GetFoundDevices() As sLDA_DEVICE()
            If found.Count = 0 Then Return Nothing
            Return found.ToArray()
        End Function

        Public Sub Identify(ByVal seconds As Integer, ByVal mac As String, ByVal unicast As Boolean)
            Send(unicast, "IDENTIFY", mac, seconds)
        End Sub

        ' Factory settings.
        Public Sub HardReset(ByVal mac As String, ByVal unicast As Boolean)
            Send(unicast, "FACTORY", mac)
        End Sub

        Public Sub SetIP(ByVal mac As String, ByVal ip As String, ByVal unicast As Boolean)
            Send(unicast, "SETIP", mac, ip)
        End Sub

        Public Sub Dispose()
            socket.Close()
        End Sub

        Private Sub Send(ByVal unicast As Boolean, ParamArray parts As Object())
            Dim target As IPEndPoint = If(unicast, unicastTarget, New IPEndPoint(LoopbackBroadcast, port))
            If target Is Nothing OrElse Not MELDAREL.Device.ZES22.IsLoopback(target.Address) Then Exit Sub
            Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(String.Join(vbTab, parts))
            socket.Send(bytes, bytes.Length, target)
        End Sub
    End Class
End Namespace
