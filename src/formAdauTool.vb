' A Windows Forms tool that connects a ZES22 object to an IP address, then writes and reads
' registers of the device chosen in a list, with all values typed and shown in hex. Connect
' creates the object and enables the command panel. It also starts a timer that sets the caption
' from the live connection state. Disconnect stops the timer before releasing the object. Data
' that arrives through the object's event is passed to the UI thread before it is shown.
Imports MELDAREL.Device

Public Class formAdauTool
    ''' <summary>
    ''' Created on the first connect and set to Nothing on disconnect; WithEvents wires the receive
    ''' handler below.
    ''' </summary>
    Dim WithEvents zes22 As ZES22

    Private Sub cmdSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSet.Click
        ' Or evaluates every operand; the SelectedIndex test stops a call with no device chosen.
        If txtDatosSet.Text.Trim = "" Or txtDireccionSet.Text.Trim = "" Or lstDispositivo.SelectedIndex = -1 Then
            MsgBox("Tiene que rellenar los campos Dirección y Datos.", MsgBoxStyle.Information, "Error")
        Else
            Try
                ' Both fields are parsed as hex, so "1A" is sent as 26.
                zes22.set_Reg_ADAU(hexToDec(txtDireccionSet.Text.Trim), hexToDec(txtDatosSet.Text.Trim), lstDispositivo.Items(lstDispositivo.SelectedIndex))
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
                MsgBox("Dirección y Datos tienen que ser números hexadecimales.", MsgBoxStyle.Information, "Error")
            End Try
        End If

    End Sub

    Private Sub cmdGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGet.Click
        If txtDireccionGet.Text.Trim = "" Or lstDispositivo.SelectedIndex = -1 Then
            MsgBox("Tiene que rellenar el campo Dirección.", MsgBoxStyle.Information, "Error")
        Else
            Try
                zes22.get_Reg_ADAU(hexToDec(txtDireccionGet.Text.Trim), lstDispositivo.Items(lstDispositivo.SelectedIndex))
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
                MsgBox("La dirección tiene que ser un número hexadecimal.", MsgBoxStyle.Information, "Error")
            End Try
        End If
    End Sub

    Private Sub cmdConectar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConectar.Click
        ' Acts only while the panel is disabled, that is, when not yet connected.
        If Not pComandos.Enabled Then
            If txtIP.Text.Trim <> "" Then
                If Me.Text <> "Equipo Conectado" Then
                    If zes22 Is Nothing Then zes22 = New ZES22()
                    Try
                        ' Only FormatException is caught; any other failure propagates and leaves
                        ' the panel disabled.
                        zes22.foConnect(txtIP.Text.Trim, 60000)
                    Catch ex As FormatException
                        MsgBox("La dirección IP no es válida.", MsgBoxStyle.Information, "Error")
                        Exit Sub
                    End Try
                    pComandos.Enabled = True
                    tmrRefresco.Start()
                End If
            Else
                MsgBox("El campo de dirección IP esta vació.", MsgBoxStyle.Information, "Error")
            End If
        End If
    End Sub

    Private Sub cmdDesconectar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDesconectar.Click
        If pComandos.Enabled Then
            Me.Text = "Equipo Desconectado"
            ' Stopping the timer before clearing zes22 keeps Tick from reading a Nothing
            ' reference.
            tmrRefresco.Stop()
            zes22.pClose()
            zes22 = Nothing
            pComandos.Enabled = False
        End If
    End Sub

    Private Sub zes22_llegada_Datos_Debug_ADAU(ByVal Datos As Byte) Handles zes22.receive_Data_Debug_ADAU
        ' The byte becomes decimal text here, so 255 arrives as "255".
        EscribeDatos_txtDatosGET(Datos)
    End Sub

    Private Sub tmrRefresco_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRefresco.Tick
        ' The caption written here is also what the connect handler checks.
        If zes22.Sinc_Connect Then
            Me.Text = "Equipo Conectado"
        Else
            Me.Text = "Equipo Desconectado"
        End If
    End Sub

    Private Sub formAdauTool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pComandos.Enabled = False
        lstDispositivo.SelectedIndex = 0
    End Sub

#Region "Threading"

    Delegate Sub EscribeDatos_txtDatosGET_CB(ByVal Texto As String)
    Private Sub EscribeDatos_txtDatosGET(ByVal Texto As String)
        ' Any error in this method is ignored and execution continues.
        On Error Resume Next
        If txtDatosGet.InvokeRequired Then
            ' Invoke re-enters this method on the UI thread and waits for it to finish.
            txtDatosGet.Invoke(New EscribeDatos_txtDatosGET_CB(AddressOf EscribeDatos_txtDatosGET), New Object() {Texto})
            Return
        End If
        ' The decimal text goes back to hex, so "255" is shown as "0xFF".
        txtDatosGet.Text = "0x" & decToHex(Texto)
    End Sub

#End Region

    Private Function hexToDec(ByVal value As String) As Integer
        ' Accepts an optional "0x" prefix: "0x4000" gives 16384. Non-hex or too long text throws,
        ' and the SET and GET handlers answer with a message.
        Return Convert.ToInt32(value, 16)
    End Function
    Private Function decToHex(ByVal value As String) As String
        ' Hex gives uppercase digits with no leading zeros, so 10 becomes "A".
        Return Hex(CInt(value))
    End Function

End Class
