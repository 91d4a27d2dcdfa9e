' Each group of the main window's settings, through its controls against a stand-in unit.
Public Class SettingsTests
    Inherits ConnectedMainTests

    <Fact> Public Sub LiveStatusShowsTheUnitsState()
        unit.State.Data.NTC_Temp1 = 41.5
        ' Index 2 is the third GPIO, which labelGPIO3 shows as "1".
        unit.State.Data.value_gpio(2) = True
        ' A 24 V sense state of 1 is expected to read "Short".
        unit.State.Data.SENSE_24V_State = 1
        unit.State.Data.Errores(4) = True
        unit.State.Data.Vumetro_Peak(0) = -12
        unit.State.Prio.Activa = True
        ' The labels update asynchronously, so the first values are polled with WaitFor. The later
        ' asserts run once these have appeared.
        Assert.True(WaitFor(Function() f.lblNTC1.Text = "41.5"))
        Assert.True(WaitFor(Function() f.labelGPIO3.Text = "1" AndAlso f.lbl24VState.Text = "Short" AndAlso f.chkErrCobraNet.Checked))
        Assert.Equal("-12", f.lblInputVumPeak.Text)
        Assert.Equal("On", f.lblManiobra.Text)
        Assert.Equal("02:00:00:00:00:01", f.lblMAC.Text)
        Assert.Contains("Connect 127.0.0.21:60000", f.txtLog.Text)
        f.Close()
    End Sub

    <Fact> Public Sub InputChannelSettingsReachTheSelectedInput()
        ' The second input radio selects input index 1.
        f.rbEntrada2.Checked = True
        f.tkbGainInput.Value = -30
        ' Setting Value in code raises no Scroll event, so OnScroll is invoked to run the handler
        ' that sends the gain.
        Raise(f.tkbGainInput, "OnScroll")
        f.chkEqInputEnable.Checked = True
        f.nudEqInputBand.Value = 3
        ' Band 3 maps to boost index 2.
        f.nudEqInputBoost.Value = 5
        f.checkPhantom.Checked = True
        f.checkAtenuador.Checked = True
        ' Only the attenuator, the last change, is awaited. The earlier settings are expected to
        ' have arrived by then.
        Assert.True(WaitFor(Function() unit.State.Data.att(1)))
        Assert.Equal(-30, unit.State.Input(1).pGain)
        Assert.True(unit.State.Input(1).equalizer.pEnableEq)
        Assert.Equal(CSByte(5), unit.State.Input(1).equalizer.pBoost(2))
        Assert.True(unit.State.Data.phantom(1))
        ' Input 0 keeping its gain of -10 shows that only the selected input changed.
        Assert.Equal(-10, unit.State.Input(0).pGain)
        ' Back on input 1, the view shows input 1 again.
        f.rbEntrada1.Checked = True
        ' Reselecting input 1 reloads the view from index 0: gain -10, phantom off.
        Assert.True(WaitFor(Function() f.tkbGainInput.Value = -10 AndAlso Not f.checkPhantom.Checked))
        f.Close()
    End Sub

    <Fact> Public Sub OutputChannelSettingsReachTheSelectedOutput()
        f.rbSalida2.Checked = True
        f.tkbGainOutput.Value = -20
        Raise(f.tkbGainOutput, "OnScroll")
        f.tkbGainLinear.Value = 300
        Raise(f.tkbGainLinear, "OnScroll")
        f.chkLimiterEnable.Checked = True
        f.nudThresHoldLimiter.Value = -6
        f.nudTCLimiter.Value = 50
        f.nudDecayLimiter.Value = 12
        f.nudFreqFilter.Value = 120
        f.tkbGainFilter.Value = 6
        Raise(f.tkbGainFilter, "OnScroll")
        f.chkTonoEnable.Checked = True
        f.nudFreqTone.Value = 440
        f.tkbGainTone.Value = -12
        Raise(f.tkbGainTone, "OnScroll")
        f.nudEqOutputFreq.Value = 200
        f.chkMuteOutput.Checked = True
        Assert.True(WaitFor(Function() unit.State.Data.Mute(1)))
        With unit.State.Output(1)
            ' Expected values follow the order the controls were set, each checked against the
            ' matching field of output index 1.
            Assert.Equal({-20, 300, -6, 50, 12, 120, 6, 440, -12}, {.pGain, .pGainLine, .pThressHoldLim, .pTcLim, .pDecayLim, .pFrecFiltro, .pGainFiltro, .pFrecTono, .pMixerTono})
            Assert.True(.pEnableLim AndAlso .pEnableTono)
            ' The EQ frequency control writes the first band as an unsigned 16-bit 200.
            Assert.Equal(200US, .equalizer.pFrec(0))
        End With
        ' Output 0 is left at -10.
        Assert.Equal(-10, unit.State.Output(0).pGain)
        ' The linear-gain label echoes the trackbar value 300.
        Assert.True(WaitFor(Function() f.lblGainLinearInput.Text = "300"))
        f.Close()
    End Sub

    <Fact> Public Sub PrioritySettingsReachTheUnit()
        ' The advanced tab is selected first, so its controls are live.
        f.TabControl1.SelectedTab = f.TabPageAdvanced
        f.tkbGainInputPrio.Value = 6
        Raise(f.tkbGainInputPrio, "OnScroll")
        f.rbtManiobra0vPrio.Checked = True
        f.chkEnableCobraNetTXPrio.Checked = True
        ' Answering clicks OK on each dialog raised by the block and returns their texts. The
        ' bundle and submap changes are each expected to ask for a restart.
        Dim told = Answering(DialogResult.OK, Sub()
                                                  f.nudAddr_bundlePrioTX.Value = 12
                                                  f.numPrioSubMapRX.Value = 3
                                              End Sub)
        Assert.Equal({"Restart DalnoNor", "Restart DalnoNor"}, told)
        f.btnLocalPrioFirst.PerformClick()
        ' The button text turns to ">>" once local priority first is in effect.
        Assert.True(WaitFor(Function() f.btnLocalPrioFirst.Text = ">>"))
        With unit.State.Prio
            Assert.Equal({6, 12, 3}, {.gainPrio, .address_bundle_TX_prio, .submap_RX_prio})
            Assert.False(.ent_man_nivel_activacion)
            Assert.True(.cobranet_prio_TX_habilitada AndAlso .local_prio_first)
        End With
        f.Close()
    End Sub

    <Fact> Public Sub GpioPowerSerialAndVlanReachTheUnit()
        ' GPIO id 3 addresses index 2 in the unit's arrays.
        f.nudIDGPIO.Value = 3
        f.rbtSalidaGPIO.Checked = True
        f.rbtActivoA0VGPIO.Checked = True
        f.checkGPIOEnable.Checked = True
        f.chkManiobra24V.Checked = True
        f.rb485.Checked = True
        ' The VLAN change is expected to raise exactly one dialog.
        Dim told = Answering(DialogResult.OK, Sub() f.nudVLANA.Value = 20)
        Assert.Single(told)
        Assert.True(WaitFor(Function() unit.State.Data.vlan_Audio = 20))
        With unit.State.Data
            ' Output direction and active-at-0V leave both config and level false for that GPIO.
            ' Index 0 stays configured, showing only GPIO 3 changed.
            Assert.False(.config_gpio(2) Or .level_gpio(2))
            Assert.True(.active_gpio(2) AndAlso .MAN_24V)
            Assert.True(.config_gpio(0))
        End With
        ' Choosing RS-485 clears the rs232_485 flag.
        Assert.False(unit.State.Serial.rs232_485)
        f.Close()
    End Sub
End Class
