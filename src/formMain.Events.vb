' Event handlers for the main form that pass each user edit to the device object zes. Most of them
' share one pattern: they return early while Automatico is set, stop tmrRefresco, call a zes
' setter with the control's value, and start the timer again, with On Error Resume Next swallowing
' any failure. The channel radio handlers store curSelectedOutputCh and curSelectedInputCh, and
' the per-channel setters read those values later. btnConnect_Click switches, through bound,
' between creating and connecting a new ZES22 and closing the current one. The model change resets
' the device, blocks re-entry with changingModelRunning and leaves tmrExitChangeModel to end the
' change.
Imports MELDAREL.Device

Partial Public Class formMain
    Inherits System.Windows.Forms.Form

    'Gestión de eventos 
    '*******************************************************************************************************

    'Se actualizan los parámetros del limiter
    Private Sub nudTCLimiter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTCLimiter.ValueChanged
        ' A failure in the device call is skipped, so the timer restart below still runs and the
        ' periodic refresh is never left stopped.
        On Error Resume Next
        Dim canal As Byte
        ' The channel is read into a Byte before the Automatico check, so it follows whichever
        ' output radio was last checked in rbSalida_CheckedChanged.
        canal = curSelectedOutputCh
        If Automatico = True Then Exit Sub
        ' The periodic refresh is paused while the setting is sent, and its interval counts again
        ' from the write once restarted.
        tmrRefresco.Stop()
        zes.foSetTCLimiter(canal, nudTCLimiter.Value)
        tmrRefresco.Start()
    End Sub

    Private Sub nudDecayLimiter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudDecayLimiter.ValueChanged
        On Error Resume Next
        Dim canal As Byte
        ' Uses the same output channel selection as the other limiter handlers.
        canal = curSelectedOutputCh
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetDecayLimiter(canal, nudDecayLimiter.Value)
        tmrRefresco.Start()
    End Sub

    Private Sub nudThresHoldLimiter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudThresHoldLimiter.ValueChanged
        On Error Resume Next
        Dim canal As Byte
        ' Same pattern as the other limiter handlers; only the zes setter differs.
        canal = curSelectedOutputCh
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetThresholdLimiter(canal, nudThresHoldLimiter.Value)
        tmrRefresco.Start()
    End Sub

    'Se actualizan los parámetros del filtro
    Private Sub nudFreqFilter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFreqFilter.ValueChanged
        On Error Resume Next
        Dim canal As Byte
        canal = curSelectedOutputCh
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        ' The filter setter always gets frequency and gain together, so this handler and
        ' tkbGainFilter_Scroll each send the current value of the other control as well.
        zes.foSetFilter(canal, nudFreqFilter.Value, tkbGainFilter.Value)
        tmrRefresco.Start()
    End Sub


    Private Sub tkbGainFilter_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tkbGainFilter.Scroll
        On Error Resume Next
        Dim canal As Byte
        canal = curSelectedOutputCh
        ' The label is updated before the Automatico check, so it follows the slider even when
        ' nothing is sent to the device.
        lblGainFilter.Text = tkbGainFilter.Value
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        ' Sends the same frequency/gain pair as nudFreqFilter_ValueChanged.
        zes.foSetFilter(canal, nudFreqFilter.Value, tkbGainFilter.Value)
        tmrRefresco.Start()
    End Sub

    'Se actualizan los parámetros del tono
    Private Sub nudFreqTone_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFreqTone.ValueChanged
        On Error Resume Next
        Dim canal As Byte
        canal = curSelectedOutputCh
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        ' Tone frequency and tone gain use separate setters, unlike the filter pair.
        zes.foSetFrecTone(canal, nudFreqTone.Value)
        tmrRefresco.Start()
    End Sub

    Private Sub tkbGainTone_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tkbGainTone.Scroll
        On Error Resume Next
        Dim canal As Byte
        canal = curSelectedOutputCh
        ' As with the filter gain, the label changes even during automatic updates.
        lblGainTone.Text = tkbGainTone.Value
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetGainTone(canal, tkbGainTone.Value)
        tmrRefresco.Start()
    End Sub

    'Ganancia a la entrada de prioridad
    Private Sub tkbGainInputPrio_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tkbGainInputPrio.Scroll
        On Error Resume Next

        ' The priority input gain has no channel argument, so curSelectedOutputCh is not used
        ' here.
        lblGainInputPrio.Text = tkbGainInputPrio.Value
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetGainPrio(tkbGainInputPrio.Value)
        tmrRefresco.Start()
    End Sub

    Private Sub chkMute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        If Automatico = True Then Exit Sub

        tmrRefresco.Stop()
        tmrRefresco.Start()
    End Sub

    ''' <summary>
    ''' Bundle addresses, submaps and VLAN IDs follow the same pattern, then ask the user to restart
    ''' the device; the message language comes from currLang.
    ''' </summary>
    Private Sub nudAddr_bundleTXPrio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAddr_bundlePrioTX.ValueChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetCobraNetTXPrioBundleAddr(nudAddr_bundlePrioTX.Value)
        tmrRefresco.Start()
        ' Any value other than "es-ES" shows the English text.
        If currLang = "es-ES" Then
            MsgBox("Reinicie " & modelName, MsgBoxStyle.Information, Me.Text)
        Else
            MsgBox("Restart " & modelName, MsgBoxStyle.Information, Me.Text)
        End If
    End Sub

    Private Sub nudAddr_bundleRXPrio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAddr_bundlePrioRX.ValueChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetCobraNetRXPrioBundleAddr(nudAddr_bundlePrioRX.Value)
        tmrRefresco.Start()
        If currLang = "es-ES" Then
            MsgBox("Reinicie " & modelName, MsgBoxStyle.Information, Me.Text)
        Else
            MsgBox("Restart " & modelName, MsgBoxStyle.Information, Me.Text)
        End If
    End Sub

    ''' <summary>
    ''' The TX and RX priority submaps use separate setters but the same restart prompt.
    ''' </summary>
    Private Sub numPrioSubMapTX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numPrioSubMapTX.ValueChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetCobraNetTXPrioSubMap(numPrioSubMapTX.Value)
        tmrRefresco.Start()
        If currLang = "es-ES" Then
            MsgBox("Reinicie " & modelName, MsgBoxStyle.Information, Me.Text)
        Else
            MsgBox("Restart " & modelName, MsgBoxStyle.Information, Me.Text)
        End If
    End Sub

    Private Sub numPrioSubMapRX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numPrioSubMapRX.ValueChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetCobraNetRXPrioSubMap(numPrioSubMapRX.Value)
        tmrRefresco.Start()
        If currLang = "es-ES" Then
            MsgBox("Reinicie " & modelName, MsgBoxStyle.Information, Me.Text)
        Else
            MsgBox("Restart " & modelName, MsgBoxStyle.Information, Me.Text)
        End If
    End Sub

    ''' <summary>
    ''' The three preset buttons differ only in the last argument passed to foSetPresets.
    ''' </summary>
    Private Sub btnCargaDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCargaDefault.Click
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetPresets(0, False, 1)
        tmrRefresco.Start()
        ' The load buttons announce an automatic restart, while the save button shows no message.
        If currLang = "es-ES" Then
            MsgBox("El equipo se reiniciará automáticamente", MsgBoxStyle.Information, Me.Text)
        Else
            MsgBox(modelName & " will now restart automatically", MsgBoxStyle.Information, Me.Text)
        End If
    End Sub

    Private Sub btnGuardarDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardarDefault.Click
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        ' Same call as the load buttons with a different last argument, and no restart prompt
        ' follows.
        zes.foSetPresets(0, False, 2)
        tmrRefresco.Start()
    End Sub

    Private Sub btnCargarFabrica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCargarFabrica.Click
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetPresets(0, False, 3)
        tmrRefresco.Start()
        If currLang = "es-ES" Then
            MsgBox("El equipo se reiniciará automáticamente", MsgBoxStyle.Information, Me.Text)
        Else
            MsgBox(modelName & " will now restart automatically", MsgBoxStyle.Information, Me.Text)
        End If
    End Sub

    Private Sub rbtManiobra5vPrio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtManiobra5vPrio.CheckedChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        ' Sends True when the 5 V radio is checked and False otherwise;
        ' rbtManiobra0vPrio_CheckedChanged sends the same expression.
        zes.foSetPrioActiveLevel(rbtManiobra5vPrio.Checked)
        tmrRefresco.Start()
    End Sub


    'Cambio de modelo
    Private Sub ModeSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb04.CheckedChanged, rb13.CheckedChanged, rb22.CheckedChanged, rb31.CheckedChanged, rb40.CheckedChanged
        ' Any error jumps to err, which restarts the exit timer if a model change had begun, so
        ' the change can still finish.
        On Error GoTo err
        Dim numEntradas As Byte
        Dim numSalidas As Byte

        If Automatico = True Then Exit Sub
        ' Blocks re-entry while a model change is in progress, including the radio changes this
        ' handler makes itself.
        If changingModelRunning = True Then Exit Sub
        ' Switching radios raises CheckedChanged on both the radio being cleared and the one being
        ' set; only the newly checked one goes on.
        If Not sender.Checked Then Exit Sub

        ' Maps the radio to an inputs/outputs split that always totals 4; for example, rb13 gives
        ' 1 input and 3 outputs.
        If rb40.Checked = True Then
            numEntradas = 4
            numSalidas = 0
        ElseIf rb13.Checked = True Then
            numEntradas = 1
            numSalidas = 3
        ElseIf rb22.Checked = True Then
            numEntradas = 2
            numSalidas = 2
        ElseIf rb31.Checked = True Then
            numEntradas = 3
            numSalidas = 1
        ElseIf rb04.Checked = True Then
            numEntradas = 0
            numSalidas = 4
        End If

        'cambio de ESTADO modo 422 <-> 481
        If zes.Sinc_Connect And numEntradas <> zes.Info.Data.num_entradas Then
            changingModelRunning = True
            tmrRefresco.Stop()
            ' Controls stay disabled and the refresh stays stopped until tmrExitChangeModel ends
            ' the change.
            SetFormItemsEnable(False)
            ' The form layout is updated to the new model before the device confirms it.
            ActualizaModelo(numEntradas, numSalidas, True)

            zes.foSetNumInputs(numEntradas)
            ' A short pause separates setting the input count from the software reset that applies
            ' it.
            Threading.Thread.Sleep(300)
            zes.foSetSoftwareReset()

            ' The device is given 8 seconds to come back after the reset.
            tmrExitChangeModel.Interval = 8000
            tmrExitChangeModel.Start()

            If currLang = "es-ES" Then
                MsgBox(modelName & " se reiniciará automáticamente", MsgBoxStyle.Information, Me.Text)
            Else
                MsgBox(modelName & " will now restart automatically", MsgBoxStyle.Information, Me.Text)
            End If
        Else
            ' When the change is not sent, the radio for modelInputsCount is checked again; that
            ' radio's own event then takes this same branch and stops, since it is already
            ' checked.
            If modelInputsCount = 0 Then
                rb04.Checked = True
            ElseIf modelInputsCount = 1 Then
                rb13.Checked = True
            ElseIf modelInputsCount = 2 Then
                rb22.Checked = True
            ElseIf modelInputsCount = 3 Then
                rb31.Checked = True
            Else
                rb40.Checked = True
            End If
        End If

' Reached both on normal exit and on error; after an error the exit timer still ends the change.
err:
        ' On the normal path the timer was already started above; on an error it is started here.
        If changingModelRunning Then tmrExitChangeModel.Start()
    End Sub

    Private Sub chkEnableCobraNetTXPrio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableCobraNetTXPrio.CheckedChanged
        On Error Resume Next

        If Automatico = True Then Exit Sub

        tmrRefresco.Stop()
        ' TX and RX priority enables are written as booleans taken straight from the check boxes.
        zes.foSetCobraNetTXPrioEnable(chkEnableCobraNetTXPrio.Checked)
        tmrRefresco.Start()

    End Sub

    Private Sub chkEnableCobraNetRXPrio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableCobraNetRXPrio.CheckedChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetCobraNetRXPrioEnable(chkEnableCobraNetRXPrio.Checked)
        tmrRefresco.Start()

    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        ' The timer restarts at once after the reset request; the handler does not wait for the
        ' device to return.
        zes.foSetSoftwareReset()
        tmrRefresco.Start()
    End Sub

    Private Sub txtIP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIP.KeyPress
        ' Enter in the IP box acts like the connect button, and Handled stops the key from
        ' reaching the text box.
        If e.KeyChar = ControlChars.Cr Then
            btnConnect_Click(Nothing, Nothing)
            e.Handled = True
        End If
    End Sub

    Private Sub btnConnect_Click(sender As System.Object, e As System.EventArgs) Handles btnConnect.Click
        On Error GoTo finConnect
        ' Any existing device object is closed first, on both the connect and the disconnect path.
        If Not (zes Is Nothing) Then zes.pClose()
        If bound = False Then
            ' Leaving the CobraNet tab raises TabControl1_SelectedIndexChanged, which uninstalls
            ' the extra CobraNet form before the new connection.
            If Me.TabControl1.SelectedTab.Equals(Me.TabPageCobranet) Then
                Me.TabControl1.SelectedIndex = 0
            End If
            ' Each connect creates a fresh ZES22 and connects it to the address typed in txtIP on
            ' CONNECTION_UDP_PORT.
            zes = New MELDAREL.Device.ZES22
            zes.foConnect(txtIP.Text, CONNECTION_UDP_PORT)
        End If
        ' Takes the value of bound before it is flipped: the IP box is disabled when connecting
        ' and enabled again when disconnecting.
        txtIP.Enabled = bound
        ' If connecting raised an error, execution has already jumped to finConnect, so bound and
        ' the button text stay unchanged.
        bound = Not bound

        If currLang = "es-ES" Then
            If bound = True Then
                btnConnect.Text = "Desconectar"
            Else
                btnConnect.Text = "Conectar"
            End If
        Else
            If bound = True Then
                btnConnect.Text = "Disconnect"
            Else
                btnConnect.Text = "Connect"
            End If

        End If
finConnect:
        ' The refresh timer is started on every path, including after an error.
        tmrRefresco.Start()
    End Sub

    Private Sub lstIncidencias_DoubleClick(sender As Object, e As EventArgs) Handles lstIncidencias.DoubleClick
        On Error Resume Next
        ' Double-clicking the incident list clears it; only the list shown on the form is
        ' affected.
        lstIncidencias.Items.Clear()
    End Sub

    Private Sub rbtManiobra0vPrio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtManiobra0vPrio.CheckedChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        ' Reads the 5 V radio, not the 0 V one, so either radio of the pair sends the same level
        ' value.
        zes.foSetPrioActiveLevel(rbtManiobra5vPrio.Checked)
        tmrRefresco.Start()

    End Sub

    Private Sub nudVLAND_ValueChanged(sender As Object, e As EventArgs) Handles nudVLAND.ValueChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        ' Data VLAN and audio VLAN IDs are separate setters, and each is followed by a restart
        ' prompt.
        zes.foSetIDVLANDatos(nudVLAND.Value)
        tmrRefresco.Start()
        If currLang = "es-ES" Then
            MsgBox("Reinicie " & modelName, MsgBoxStyle.Information, Me.Text)
        Else
            MsgBox("Restart " & modelName, MsgBoxStyle.Information, Me.Text)
        End If
    End Sub

    Private Sub nudVLANA_ValueChanged(sender As Object, e As EventArgs) Handles nudVLANA.ValueChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetIDVLANAudio(nudVLANA.Value)
        tmrRefresco.Start()
        If currLang = "es-ES" Then
            MsgBox("Reinicie " & modelName, MsgBoxStyle.Information, Me.Text)
        Else
            MsgBox("Restart " & modelName, MsgBoxStyle.Information, Me.Text)
        End If
    End Sub

    Private Sub RadioButton_232_485_Changed(sender As Object, e As EventArgs) Handles rb232.CheckedChanged, rb485.CheckedChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        ' Both radios are handled here, so one switch sends the same rb232.Checked value twice,
        ' once from each radio's event.
        zes.foSetRS232_485(rb232.Checked)
        tmrRefresco.Start()
    End Sub

    Private Sub checkPhantom_CheckedChanged(sender As Object, e As EventArgs) Handles checkPhantom.CheckedChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        ' Phantom, boost and attenuator act on the input channel set in rbEntrada_CheckedChanged.
        zes.foSetPhantomEnable(curSelectedInputCh, checkPhantom.Checked)
        tmrRefresco.Start()
    End Sub

    Private Sub chkManiobra24V_CheckedChanged(sender As Object, e As EventArgs) Handles chkManiobra24V.CheckedChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetMan24V(chkManiobra24V.Checked)
        tmrRefresco.Start()
    End Sub

    Private Sub rbtIO_GPIO_CheckedChanged(sender As Object, e As EventArgs) Handles rbtActivoA5VGPIO.CheckedChanged, rbtActivoA0VGPIO.CheckedChanged, rbtEntradaGPIO.CheckedChanged, rbtSalidaGPIO.CheckedChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        ' Any of the four GPIO radios sends the full direction and active-level state for the GPIO
        ' whose number is in nudIDGPIO.
        zes.foSetGPIO_IO(nudIDGPIO.Value, rbtEntradaGPIO.Checked, rbtActivoA5VGPIO.Checked)
        tmrRefresco.Start()
    End Sub

    Private Sub checkGPIOEnable_CheckedChanged(sender As Object, e As EventArgs) Handles checkGPIOEnable.CheckedChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        ' Enabling also targets the GPIO selected in nudIDGPIO.
        zes.foSetGPIO(nudIDGPIO.Value, checkGPIOEnable.Checked)
        tmrRefresco.Start()
    End Sub

    Private Sub chkMuteOutput_CheckedChanged(sender As Object, e As EventArgs) Handles chkMuteOutput.CheckedChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        ' Output mute uses the selected output channel.
        zes.foSetMute(curSelectedOutputCh, chkMuteOutput.Checked)
        tmrRefresco.Start()
    End Sub

    Private Sub btnGuardarPreset_Click(sender As Object, e As EventArgs) Handles btnGuardarPreset.Click
        On Error Resume Next
        ' Saving is done only after the dialog is confirmed; a raised error is shown to the user
        ' instead of being ignored.
        If (SaveFileDialog.ShowDialog() = DialogResult.OK) Then
            zes.foSetSaveFilePreset(SaveFileDialog.FileName)
            If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Information, Me.Text)
        End If

    End Sub

    Private Sub btnCargarPreset_Click(sender As Object, e As EventArgs) Handles btnCargarPreset.Click
        On Error Resume Next
        ' numInputs starts at 0, so if the load call leaves it unchanged, the mismatch message
        ' reads 0 inputs x 4 outputs.
        Dim numInputs As Integer = 0

        If (OpenFileDialog.ShowDialog() = DialogResult.OK) Then
            ' The Automatico check happens only after the file is chosen, so the dialog is still
            ' shown during automatic updates.
            If Automatico = True Then Exit Sub
            tmrRefresco.Stop()
            ' A file that cannot be loaded shows the error; any other state than 1 is shown as a
            ' model mismatch. The output count in the message is 4 minus numInputs, so 3 inputs
            ' gives 1 output.
            If zes.foSetLoadFilePreset(OpenFileDialog.FileName, numInputs)("state") <> 1 Then
                If Err.Number <> 0 Then
                    MsgBox(Err.Description, MsgBoxStyle.Information, Me.Text)
                ElseIf currLang = "es-ES" Then
                    MsgBox("Para poder cargar esta configuración," & vbCrLf & "debe cambiar el modelo a " & numInputs.ToString & " entradas x " & (4 - numInputs).ToString & " salidas.", MsgBoxStyle.Information, Me.Text)
                Else
                    MsgBox("To be able to load selected configuration," & vbCrLf & "device model must be set to " & numInputs.ToString & " inputs x " & (4 - numInputs).ToString & " outputs.", MsgBoxStyle.Information, Me.Text)
                End If
            Else
                If currLang = "es-ES" Then
                    MsgBox("El equipo se reiniciará automáticamente", MsgBoxStyle.Information, Me.Text)
                Else
                    MsgBox("Device will now restart automatically", MsgBoxStyle.Information, Me.Text)
                End If
            End If
            tmrRefresco.Start()
        End If
    End Sub

    Private Sub checkBoost_CheckedChanged(sender As Object, e As EventArgs) Handles checkBoost.CheckedChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetBoost(curSelectedInputCh, checkBoost.Checked)
        tmrRefresco.Start()
    End Sub

    Private Sub checkAtenuador_CheckedChanged(sender As Object, e As EventArgs) Handles checkAtenuador.CheckedChanged
        On Error Resume Next
        If Automatico = True Then Exit Sub
        tmrRefresco.Stop()
        zes.foSetAtt(curSelectedInputCh, checkAtenuador.Checked)
        tmrRefresco.Start()
    End Sub


    Private Sub btnLocalPrioFirst_Click(sender As Object, e As EventArgs) Handles btnLocalPrioFirst.Click
        On Error Resume Next
        ' Toggles from the cached zes.Info value and not from any control: it sends 0 when local
        ' priority first is set and 1 otherwise.
        With zes.Info
            If .Prio.local_prio_first = True Then
                zes.foSetLocalPriorityFirst(0)
            Else
                zes.foSetLocalPriorityFirst(1)
            End If
        End With
    End Sub

    Private Sub rbINx_CheckedChanged(sender As Object, e As EventArgs) Handles rbIN1.CheckedChanged, rbIN2.CheckedChanged, rbIN3.CheckedChanged, rbIN4.CheckedChanged
        On Error Resume Next
        ' Only redraws the routing arrows, and only after start-up while not connected; routing
        ' changes are sent from chkOUTx_CheckedChanged.
        If sistemaIniciado = True And zes.Sinc_Connect = False Then
            ActualizaFlechas()
        End If
    End Sub

    Private Sub chkOUTx_CheckedChanged(sender As Object, e As EventArgs) Handles chkOUT1.CheckedChanged, chkOUT2.CheckedChanged, chkOUT3.CheckedChanged, chkOUT4.CheckedChanged
        On Error Resume Next
        If Automatico = True Or sistemaIniciado = False Then Exit Sub

        Dim cntr As Byte
        Dim Input As Byte
        Dim Output As Byte

        ' Input is the 1-based index of the checked input radio, and stays 0 if none is checked.
        For cntr = 0 To 3
            If rbEntradas(cntr).Checked Then
                Input = cntr + 1
            End If
        Next

        ' Output is the 1-based index of the check box that raised the event; Exit For leaves cntr
        ' at that check box's index for use below.
        For cntr = 0 To 3
            If sender.Equals(chkSalidas(cntr)) Then
                Output = cntr + 1
                Exit For
            End If
        Next

        'control avanzado o modo matriz ?
        If Input > modelInputsCount Then Input = Input + 8 - modelInputsCount
        ' With 1 output, output 3 becomes 3 + 8 - 1 = 10.
        If Output > modelOutputsCount Then Output = Output + 8 - modelOutputsCount
        ' ### Fin sección control avanzado o modo matriz

        If zes.Sinc_Connect Then
            tmrRefresco.Stop()
            ' A checked box routes the selected input to this output, and an unchecked box sends 0
            ' as the input.
            If chkSalidas(cntr).Checked Then
                zes.foSetOutput(Output, Input)
            Else
                zes.foSetOutput(Output, 0)
            End If
            tmrRefresco.Start()
        End If
        ' The arrows are redrawn whether or not the change was sent to the device.
        ActualizaFlechas()
    End Sub


    Private Sub rbControlAvanzado_CheckedChanged(sender As Object, e As EventArgs) Handles rbControlAvanzado.CheckedChanged
        ' There is no Automatico check, so this runs for any change of the radio, and it rebuilds
        ' labels and layout for the current model.
        controlAvanzado = rbControlAvanzado.Checked
        Me.GroupBoxCNEntradas.Visible = rbControlAvanzado.Checked
        Me.GroupBoxCNSalidas.Visible = rbControlAvanzado.Checked
        Me.panelMatrixSimple.Visible = Not rbControlAvanzado.Checked
        Me.panelMatrixAdvanced.Visible = rbControlAvanzado.Checked
        ActualizaEtiquetasES()
        ' The stored input and output counts are passed again so the layout matches the newly
        ' shown panels.
        ActualizaModelo(modelInputsCount, modelOutputsCount, True)
    End Sub

    Private Sub SeleccionIdioma(sender As Object, e As EventArgs) Handles btnLanguage.Click
        On Error Resume Next
        ' The language selector is shown before this form closes, and the True argument is passed
        ' to its constructor.
        Dim langForm As New formLangSelector(True)
        langForm.Icon = Me.Icon
        langForm.ShowIcon = Me.ShowIcon
        langForm.Show()
        Me.Close()
    End Sub


    Private Sub HerramientaDiscover(sender As Object, e As EventArgs) Handles btnDiscoverTool.Click
        Dim discoverForm As formLDADiscover = Nothing

        Try

            ' The discover form is modal; if anything fails, the catch closes it and drops the
            ' reference.
            discoverForm = New formLDADiscover()
            ' Port configuration is enabled before the form is shown.
            discoverForm.EnablePortConfiguration()
            discoverForm.Text = Me.LabelMELDARELDiscoverTool.Text
            discoverForm.Icon = Me.Icon
            discoverForm.ShowIcon = Me.ShowIcon
            discoverForm.ShowDialog()

        Catch ex As Exception
            If Not (discoverForm Is Nothing) Then
                discoverForm.Close()
                discoverForm = Nothing
            End If
        End Try
    End Sub

    Private Sub rbSalida_CheckedChanged(sender As Object, e As EventArgs) Handles rbSalida1.CheckedChanged, rbSalida2.CheckedChanged, rbSalida3.CheckedChanged, rbSalida4.CheckedChanged
        ' Ignored before start-up and for the radio being cleared, so only the newly checked radio
        ' sets the channel.
        If sistemaIniciado = False Then Exit Sub
        If CType(sender, RadioButton).Checked = False Then Exit Sub


        If sender.Equals(rbSalida1) Then
            ' This 1-based output channel is read by the limiter, filter, tone and mute handlers.
            curSelectedOutputCh = 1
        ElseIf sender.Equals(rbSalida2) Then
            curSelectedOutputCh = 2
        ElseIf sender.Equals(rbSalida3) Then
            curSelectedOutputCh = 3
        ElseIf sender.Equals(rbSalida4) Then
            curSelectedOutputCh = 4
        End If


    End Sub

    Private Sub rbEntrada_CheckedChanged(sender As Object, e As EventArgs) Handles rbEntrada1.CheckedChanged, rbEntrada2.CheckedChanged, rbEntrada3.CheckedChanged, rbEntrada4.CheckedChanged
        If sistemaIniciado = False Then Exit Sub
        If CType(sender, RadioButton).Checked = False Then Exit Sub

        If sender.Equals(rbEntrada1) Then
            ' This 1-based input channel is read by the phantom, boost and attenuator handlers.
            curSelectedInputCh = 1
        ElseIf sender.Equals(rbEntrada2) Then
            curSelectedInputCh = 2
        ElseIf sender.Equals(rbEntrada3) Then
            curSelectedInputCh = 3
        ElseIf sender.Equals(rbEntrada4) Then
            curSelectedInputCh = 4
        End If


    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The extra CobraNet form exists only while the CobraNet tab is selected.
        If Me.TabControl1.SelectedTab.Equals(Me.TabPageCobranet) Then
            InstallCobranetExtraForm()
        Else
            UninstallCobranetExtraForm()
        End If
    End Sub

    Private Sub btnChangeIp_Click(sender As Object, e As EventArgs) Handles btnChangeIp.Click
        ' The dialog gets the current language and the MAC and IP shown on the form, and it is
        ' closed once its modal session ends.
        Dim frmChangeIPDialog As New formChangeIp(currLang, lblMAC.Text, lblIP.Text)
        frmChangeIPDialog.Icon = Me.Icon
        frmChangeIPDialog.ShowIcon = Me.ShowIcon
        frmChangeIPDialog.ShowDialog()
        frmChangeIPDialog.Close()
        frmChangeIPDialog = Nothing
    End Sub


#Region "Configuración avanzada a través de CobraNet"

    Private Sub dgCobranetAdvInputs_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgCobranetAdvInputs.CellValueChanged
        If Automatico = True Then Exit Sub
        ' RowIndex is zero-based, so row 0 configures input 1.
        Dim inputIndex As Byte = e.RowIndex + 1
        Dim bundleIndex As UInt16
        Dim channelIndex As Byte
        ' A bundle cell that is not a valid UInt16 sends 0; for example, an empty cell or "70000"
        ' gives bundle 0.
        If UInt16.TryParse(dgCobranetAdvInputs.Rows(e.RowIndex).Cells(colCobranetInputBundle.Index).Value, bundleIndex) = False Then bundleIndex = 0
        ' A channel cell outside 0 to 255, or not numeric, sends channel 0.
        If Byte.TryParse(dgCobranetAdvInputs.Rows(e.RowIndex).Cells(colCobranetInputChannel.Index).Value, channelIndex) = False Then channelIndex = 0
        SetCobranetInputConfiguration(inputIndex, bundleIndex, channelIndex)
    End Sub

#End Region


End Class
