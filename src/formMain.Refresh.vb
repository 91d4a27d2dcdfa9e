' On each tick of tmrRefresco, the device state held in zes.Info is copied into the form's
' controls: log, model layout, per-channel gain, EQ, filter, limiter and tone, priority, CobraNet
' grids and matrix, GPIO, sensors, network and error flags. ActualizaModelo runs first, so
' modelInputsCount, modelOutputsCount and the visible channel buttons match the device before the
' model-dependent loops read them. Automatico stays True while controls are written. While
' changingModelRunning is set, ticks do nothing; tmrExitChangeModel_Tick clears it and restarts
' tmrRefresco.
Option Strict Off
Option Explicit On
Partial Public Class formMain
	Inherits System.Windows.Forms.Form
	
	Private Sub tmrRefresco_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRefresco.Tick
		' Static keeps the flag between ticks. It is set before any work and cleared at Fin, so a
		' tick that arrives while another is still running returns at once.
		Static refreshRunning As Boolean
		
		Dim matrixSource As Byte
		
		' Any failure jumps to Fin. The controls after the failing line keep their old values for
		' this tick, but both flags are still reset.
		On Error GoTo Fin
		
		If refreshRunning = True Then
			Exit Sub
		End If
		
        ' These exits come before refreshRunning or Automatico is set, so nothing has to be reset
        ' on the way out.
        If Not Conectado Or zes Is Nothing Then
            Exit Sub
        End If

        ' tmrExitChangeModel_Tick clears this flag and restarts this timer, which ends the pause.
        If changingModelRunning Then
            Exit Sub
        End If

		
		refreshRunning = True
		' Set before any control is written and cleared only at Fin, so it covers every assignment
		' below, including the ones made inside ActualizaModelo.
		Automatico = True
        ' The selection is copied before ActualizaModelo runs. If the model changes on this tick,
        ' ActualizaModelo resets curSelected* to 1, but this tick still reads the channels that
        ' were selected before the reset.
        Dim selectedOutCh As Byte = curSelectedOutputCh
        Dim selectedInCh As Byte = curSelectedInputCh

		'Actualización de Banda de Ecualización
		Dim iEqInputCurBand As Integer = nudEqInputBand.Value
		Dim iEqOutputCurBand As Integer = nudEqOutputBand.Value
		
		Me.txtLog.Text = zes.fsGetZES22Log
		
		' The device's input and output counts are passed, and the stored model counts are updated
		' when they differ; the matrix loops further down depend on those stored counts.
		ActualizaModelo(zes.Info.Data.num_entradas, zes.Info.Data.num_salidas)
		
		'Info Entradas y Salidas
		If selectedInCh > 0 Then
			tkbGainInput.Value = zes.Info.Input((selectedInCh - 1)).pGain
			chkEqInputEnable.Checked = zes.Info.Input((selectedInCh - 1)).equalizer.pEnableEq
			nudEqInputBoost.Value = zes.Info.Input(selectedInCh - 1).equalizer.pBoost(iEqInputCurBand - 1)
			nudEqInputFreq.Value = zes.Info.Input(selectedInCh - 1).equalizer.pFrec(iEqInputCurBand - 1)
			nudEqInputQ_Slope.Value = zes.Info.Input(selectedInCh - 1).equalizer.pQSlope(iEqInputCurBand - 1)
		End If
		
		If selectedOutCh > 0 Then
			tkbGainOutput.Value = zes.Info.Output((selectedOutCh - 1)).pGain
			chkEqOutputEnable.Checked = zes.Info.Output((selectedOutCh - 1)).equalizer.pEnableEq
			nudEqOutputBoost.Value = zes.Info.Output(selectedOutCh - 1).equalizer.pBoost(iEqOutputCurBand - 1)
			nudEqOutputFreq.Value = zes.Info.Output(selectedOutCh - 1).equalizer.pFrec(iEqOutputCurBand - 1)
			nudEqOutputQ_Slope.Value = zes.Info.Output(selectedOutCh - 1).equalizer.pQSlope(iEqOutputCurBand - 1)
			
			chkFiltroEnable.Checked = zes.Info.Output((selectedOutCh - 1)).pEnableFiltro
			nudFreqFilter.Value = zes.Info.Output((selectedOutCh - 1)).pFrecFiltro
			tkbGainFilter.Value = zes.Info.Output((selectedOutCh - 1)).pGainFiltro
			chkLimiterEnable.Checked = zes.Info.Output((selectedOutCh - 1)).pEnableLim
			nudThresHoldLimiter.Value = zes.Info.Output((selectedOutCh - 1)).pThressHoldLim
			nudTCLimiter.Value = zes.Info.Output((selectedOutCh - 1)).pTcLim
			nudDecayLimiter.Value = zes.Info.Output((selectedOutCh - 1)).pDecayLim
			
			chkTonoEnable.Checked = zes.Info.Output((selectedOutCh - 1)).pEnableTono
			tkbGainTone.Value = zes.Info.Output((selectedOutCh - 1)).pMixerTono
			nudFreqTone.Value = zes.Info.Output((selectedOutCh - 1)).pFrecTono

			' The trackbar takes the value converted with CInt, while the label shows pGainLine
			' unconverted.
			tkbGainLinear.Value = CInt(zes.Info.Output(selectedOutCh - 1).pGainLine)
			lblGainLinearInput.Text = CStr(zes.Info.Output(selectedOutCh - 1).pGainLine)
		End If
		
		' These labels copy the trackbars rather than zes, so when no channel is selected they
		' repeat the trackbar's current value.
		lblGainInput.Text = CStr(tkbGainInput.Value)
		lblGainOutput.Text = CStr(tkbGainOutput.Value)
		lblGainFilter.Text = CStr(tkbGainFilter.Value)
		lblGainTone.Text = CStr(tkbGainTone.Value)
		
		'Info Prioridades 
		tkbGainInputPrio.Value = zes.Info.Prio.gainPrio
		' Option Strict Off lets the numeric value be assigned to Text by implicit conversion.
		lblGainInputPrio.Text = tkbGainInputPrio.Value
		chkEnableCobraNetTXPrio.Checked = zes.Info.Prio.cobranet_prio_TX_habilitada
		rbtManiobra5vPrio.Checked = zes.Info.Prio.ent_man_nivel_activacion
		' Setting a radio button's Checked to False does not check its partner, so the 0 V button
		' is checked explicitly.
		If rbtManiobra5vPrio.Checked = False Then
			rbtManiobra0vPrio.Checked = True
		End If
		
		If zes.Info.Prio.Activa Then
			lblManiobra.Text = "On"
			lblManiobra.ForeColor = System.Drawing.Color.Green
		Else
			lblManiobra.Text = "Off"
			lblManiobra.ForeColor = System.Drawing.Color.Gray
		End If
		
		chkEnableCobraNetRXPrio.Checked = zes.Info.Prio.cobranet_prio_RX_habilitada
		nudAddr_bundlePrioTX.Value = zes.Info.Prio.address_bundle_TX_prio
		nudAddr_bundlePrioRX.Value = zes.Info.Prio.address_bundle_RX_prio
		numPrioSubMapTX.Value = zes.Info.Prio.submap_TX_prio
		numPrioSubMapRX.Value = zes.Info.Prio.submap_RX_prio
		
		If zes.Info.Prio.cobranet_prio_RX_running Then
			lblManiobraCobranet.Text = "On"
			lblManiobraCobranet.ForeColor = System.Drawing.Color.Green
		Else
			lblManiobraCobranet.Text = "Off"
			lblManiobraCobranet.ForeColor = System.Drawing.Color.Gray
		End If
		
		If zes.Info().Prio.local_prio_first Then
			btnLocalPrioFirst.Text = ">>"
		Else
			btnLocalPrioFirst.Text = "<<"
		End If

        '------- Actualización Seccion Cobranet Avanzado ------
        ActualizaModoSencillo()

        Dim found As Boolean
        Dim usTempBundle As UShort
        Dim bTempSubmap As Byte

        UpdateActiveSlots()

        'Update inputs grid view
        For i As Integer = &H1 To &H8
            found = False
            For j As Integer = 0 To 7
                For k As Integer = 0 To 7
                    If zes.Info.Cobranet.ucCM2_RxSubMap(j, k) = i Then
                        found = True
                        usTempBundle = zes.Info.Cobranet.usCM2_RxBundle(j)
                        bTempSubmap = k + 1
                        Exit For
                    End If
                Next
                ' Exit For above leaves only the k loop, so this check is needed to stop the j
                ' loop at the first match.
                If found Then Exit For
            Next

            If found Then
                Me.dgCobranetAdvInputs.Rows(i - 1).Cells(colCobranetInputBundle.Index).Value = usTempBundle
                Me.dgCobranetAdvInputs.Rows(i - 1).Cells(colCobranetInputChannel.Index).Value = bTempSubmap
            Else
                Me.dgCobranetAdvInputs.Rows(i - 1).Cells(colCobranetInputBundle.Index).Value = zes.Info.Cobranet.usCM2_RxBundle(i - 1)
                Me.dgCobranetAdvInputs.Rows(i - 1).Cells(colCobranetInputChannel.Index).Value = 0
            End If

        Next

        'Update outputs
        For m As Integer = 0 To 7
            ' All eight rows show the same bundle, the one for selectedOutputSlot. A submap entry
            ' of 0 shows strNoneText, and any other value is shown prefixed with strCNOut.
            Me.dgCobranetAdvOutputs.Rows(m).Cells(colCobranetOutputBundle.Index).Value = zes.Info.Cobranet.usCM2_TxBundle(selectedOutputSlot - 1).ToString

            If zes.Info.Cobranet.ucCM2_TxSubMap(selectedOutputSlot - 1, m) > 0 Then
                Me.dgCobranetAdvOutputs.Rows(m).Cells(colCobranetOutputSubmap.Index).Value = Me.strCNOut & zes.Info.Cobranet.ucCM2_TxSubMap(selectedOutputSlot - 1, m).ToString
            Else
                Me.dgCobranetAdvOutputs.Rows(m).Cells(colCobranetOutputSubmap.Index).Value = Me.strNoneText
            End If
        Next

		'------- Actualizacion Matriz Cobranet -------
        If controlAvanzado Then
            ActualizaModoAvanzado()
        Else

            ' matrixSource starts at 0 on every tick, and the last checked button sets it. Buttons past
            ' the model's input count map from 9 upward. For example, with 2 inputs, the third
            ' button gives 3+8-2 = 9.
            For m As Integer = 0 To 3
                If rbEntradas(m).Checked Then
                    matrixSource = m + 1

                    If matrixSource > modelInputsCount Then
                        matrixSource = m + 1 + 8 - modelInputsCount
                    End If

                End If
            Next

            ' The first modelOutputsCount buttons read ucCM2_Salida at their own index, and the
            ' remaining buttons up to index 3 read from index 8 upward. For example, with 2
            ' outputs, button 2 reads index 8 and button 3 reads index 9. A button is checked when
            ' its entry equals matrixSource.
            For u As Integer = 0 To modelOutputsCount - 1
                Me.chkSalidas(u).Checked = zes.Info.Cobranet.ucCM2_Salida(u) = matrixSource
            Next

            For i As Integer = modelOutputsCount To 3
                Me.chkSalidas(i).Checked = zes.Info.Cobranet.ucCM2_Salida(i - modelOutputsCount + 8) = matrixSource
            Next

            ActualizaFlechas()
        End If
		
		'GPIO
		rbtEntradaGPIO.Checked = zes.Info.Data.config_gpio(nudIDGPIO.Value - 1)
		rbtSalidaGPIO.Checked = Not zes.Info.Data.config_gpio(nudIDGPIO.Value - 1)
		rbtActivoA5VGPIO.Checked = zes.Info.Data.level_gpio(nudIDGPIO.Value - 1)
		rbtActivoA0VGPIO.Checked = Not zes.Info.Data.level_gpio(nudIDGPIO.Value - 1)
		checkGPIOEnable.Checked = zes.Info.Data.active_gpio(nudIDGPIO.Value - 1)
		labelGPIO1.Text = IIf(zes.Info.Data.value_gpio(0), "1", "0")
		labelGPIO2.Text = IIf(zes.Info.Data.value_gpio(1), "1", "0")
		labelGPIO3.Text = IIf(zes.Info.Data.value_gpio(2), "1", "0")
		labelGPIO4.Text = IIf(zes.Info.Data.value_gpio(3), "1", "0")
		labelGPIO5.Text = IIf(zes.Info.Data.value_gpio(4), "1", "0")
		labelGPIO6.Text = IIf(zes.Info.Data.value_gpio(5), "1", "0")
		labelGPIO7.Text = IIf(zes.Info.Data.value_gpio(6), "1", "0")
		labelGPIO8.Text = IIf(zes.Info.Data.value_gpio(7), "1", "0")
		labelGPIO9.Text = IIf(zes.Info.Data.value_gpio(8), "1", "0")
		labelGPIO10.Text = IIf(zes.Info.Data.value_gpio(9), "1", "0")
		labelGPIO11.Text = IIf(zes.Info.Data.value_gpio(10), "1", "0")
		labelGPIO12.Text = IIf(zes.Info.Data.value_gpio(11), "1", "0")
		labelGPIO13.Text = IIf(zes.Info.Data.value_gpio(12), "1", "0")
		labelGPIO14.Text = IIf(zes.Info.Data.value_gpio(13), "1", "0")
		labelGPIO15.Text = IIf(zes.Info.Data.value_gpio(14), "1", "0")
		labelGPIO16.Text = IIf(zes.Info.Data.value_gpio(15), "1", "0")
		lbl24vI.Text = CStr(zes.Info.Data.SENSE_24vI)
		lbl24vV.Text = CStr(zes.Info.Data.SENSE_24vV)
        ' Only "es-ES" gets Spanish text. For a state outside 0 to 3, the label keeps its previous
        ' text.
        If currLang = "es-ES" Then
            Select Case zes.Info.Data.SENSE_24V_State
                Case 0 : lbl24VState.Text = "Ok"
                Case 1 : lbl24VState.Text = "Corto"
                Case 2 : lbl24VState.Text = "Abierto"
                Case 3 : lbl24VState.Text = "Error Interno"
            End Select
        Else
            Select Case zes.Info.Data.SENSE_24V_State
                Case 0 : lbl24VState.Text = "Ok"
                Case 1 : lbl24VState.Text = "Short"
                Case 2 : lbl24VState.Text = "Open"
                Case 3 : lbl24VState.Text = "Internal error"
            End Select
        End If
		lblNTC1.Text = CStr(zes.Info.Data.NTC_Temp1)
		lblNTC2.Text = CStr(zes.Info.Data.NTC_Temp2)
		nudVLAND.Value = zes.Info.Data.vlan_Datos
		nudVLANA.Value = zes.Info.Data.vlan_Audio
		' A True value for rs232_485 selects RS-232, and False selects RS-485.
		rb232.Checked = zes.Info.Serial.rs232_485
		rb485.Checked = Not zes.Info.Serial.rs232_485
		
		
		If selectedInCh > 0 Then
			' Phantom, boost and attenuator are per input, so they are updated only when an input
			' is selected.
			checkPhantom.Checked = zes.Info.Data.phantom(selectedInCh - 1)
			checkBoost.Checked = zes.Info.Data.boost(selectedInCh - 1)
			checkAtenuador.Checked = zes.Info.Data.att(selectedInCh - 1)
		End If
		
		lblFan.Text = CStr(zes.Info.Data.NTC_Fan)
		lblIP.Text = zes.Info.Network.ucOurIPS
		lblMask.Text = zes.Info.Network.ucNetMaskS
		lblGateway.Text = zes.Info.Network.ucDefGWS
		' The MAC address is shown with colons instead of dashes.
		lblMAC.Text = zes.Info.Network.ucOurMACS.Replace("-", ":")
		chkManiobra24V.Checked = zes.Info.Data.MAN_24V
		
		If selectedInCh > 0 Then
			lblInputVumPeak.Text = zes.Info.Data.Vumetro_Peak(selectedInCh - 1)
		End If
		
		lblPrioVumPeak.Text = zes.Info.Prio.vumetro_prio_peak
		
		If selectedOutCh > 0 Then
			' Vumetro_Peak lists inputs first and then outputs, so output n is offset by the input
			' count. For example, with 2 inputs, output 1 reads index 2.
			lblOutputVumPeak.Text = zes.Info.Data.Vumetro_Peak(zes.Info.Data.num_entradas + selectedOutCh - 1)
			chkMuteOutput.Checked = zes.Info.Data.Mute(selectedOutCh - 1)
		End If
		
		'---------Información General------
		
		lblVersion.Text = zes.Info.Data.Version
		
		' Each checkbox mirrors one fixed index of Errores; the indices used are not contiguous.
		chkErrRAM.Checked = zes.Info.Data.Errores(0)
		chkErrSobreTempETX.Checked = zes.Info.Data.Errores(1)
		chkErrTemp1ETX.Checked = zes.Info.Data.Errores(2)
		chkErrTemp2ETX.Checked = zes.Info.Data.Errores(3)
		chkErrCobraNet.Checked = zes.Info.Data.Errores(4)
		chkErrSwitch.Checked = zes.Info.Data.Errores(5)
		chkErrExpETX.Checked = zes.Info.Data.Errores(6)
		chkErrRTC.Checked = zes.Info.Data.Errores(7)
		chkErrEEPROM.Checked = zes.Info.Data.Errores(9)
		chkErrExpCtrlPB.Checked = zes.Info.Data.Errores(11)
        chkErrExpESPB.Checked = zes.Info.Data.Errores(12)
        chkErrExpGPIOPB.Checked = zes.Info.Data.Errores(13)
        chkErrExpLEDSPB.Checked = zes.Info.Data.Errores(14)
		chkErrDSP1.Checked = zes.Info.Data.Errores(15)
		chkErrDSP2.Checked = zes.Info.Data.Errores(16)
		
		lblclave.Text = zes.Info.Data.cUserPass
		lblUsuario.Text = zes.Info.Data.cUserName
		
		' The log is read a second time at the end of the tick, after all the other reads.
		Me.txtLog.Text = zes.fsGetZES22Log
		
' Reached at the normal end and after an error, so Automatico and refreshRunning are always cleared.
Fin: 
		Automatico = False
		refreshRunning = False
	End Sub
	
	''' <summary>
	''' The timer stops itself first, so each Start gives exactly one tick. It then clears
	''' changingModelRunning and restarts tmrRefresco, which resumes normal refreshing.
	''' </summary>
	Private Sub tmrExitChangeModel_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrExitChangeModel.Tick
        tmrExitChangeModel.Stop()
        changingModelRunning = False
        tmrRefresco.Start()
	End Sub
	
	''' <summary>
	''' The controls are rebuilt only when either count differs from the stored modelInputsCount or
	''' modelOutputsCount, so repeated calls with the same model change nothing. actualizaChecks
	''' defaults to True; passing False leaves the rb04 to rb40 buttons as they are.
	''' </summary>
	Private Sub ActualizaModelo(ByVal entradas As Byte, ByVal salidas As Byte, Optional ByVal actualizaChecks As Boolean = True)
		'Revisar si es necesario desplegar las controles de acuerdo al modelo
		On Error GoTo Fin
		
		' The caller's Automatico value is saved and restored at Fin, even after an error, so a
		' call from the refresh tick leaves it True.
		Dim temp As Boolean = Automatico
		Automatico = True
		
		If entradas <> modelInputsCount Or salidas <> modelOutputsCount Then
			modelInputsCount = entradas
			modelOutputsCount = salidas
			
			' One button is shown per channel; for example, 2 inputs show rbEntrada1 and
			' rbEntrada2 and hide the other two.
			rbEntrada1.Visible = entradas >= 1
			rbEntrada2.Visible = entradas >= 2
			rbEntrada3.Visible = entradas >= 3
			rbEntrada4.Visible = entradas >= 4
			
			rbSalida1.Visible = salidas >= 1
			rbSalida2.Visible = salidas >= 2
			rbSalida3.Visible = salidas >= 3
			rbSalida4.Visible = salidas >= 4
			
			' A model change resets the selection to input 1 and output 1. A button that is already
			' checked raises no event, so the channels are set here too.
			rbEntrada1.Checked = True
			rbSalida1.Checked = True
			curSelectedInputCh = 1
			curSelectedOutputCh = 1
			
			' With no inputs, the advanced matrix selection falls back to rbMatrixAdvIn5.
			If entradas > 0 Then
				rbMatrixAdvIn1.Checked = True
			Else
				rbMatrixAdvIn5.Checked = True
			End If
			
			If actualizaChecks Then
				' The input count picks the button. For example, 0 inputs selects rb04 and 3
				' inputs selects rb31. A count above 4 leaves these buttons unchanged.
				If entradas = 0 Then
					rb04.Checked = True
				ElseIf entradas = 1 Then 
					rb13.Checked = True
				ElseIf entradas = 2 Then 
					rb22.Checked = True
				ElseIf entradas = 3 Then 
					rb31.Checked = True
				ElseIf entradas = 4 Then 
					rb40.Checked = True
				End If
			End If
			
			' With a count of zero, the matching group box is disabled and its "no channels" label
			' is shown in its place.
			GroupBoxSalida.Enabled = salidas > 0
			labelNoSalidas.Visible = salidas = 0
			
			GroupBoxEntrada.Enabled = entradas > 0
			labelNoEntradas.Visible = entradas = 0
			
			ActualizaEtiquetasES()
		End If
		
Fin: 
		Automatico = temp
	End Sub
End Class
