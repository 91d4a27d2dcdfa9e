' CobraNet bundles and channels: simple boxes, advanced grids and the CobraNet tab's form.
Public Class CobranetTests

    <Fact> Public Sub SimpleBoxesReachTheUnitsSlots()
        Dim unit As Unit = StartUnits("127.0.0.21,1.05")(0)
        Dim f As formMain = ConnectMain("127.0.0.21")
        ' 2 x 2: the third row is Cobranet In 1 and Cobranet Out 1.
        f.txtSimpleCnInBundle3.Text = "300"
        f.txtSimpleCnInChannel3.Text = "2"
        ' Setting Text in code raises no Validated event, so the handler that sends the pair is
        ' reached by raising OnValidated on the channel box, once both boxes hold their text.
        Raise(f.txtSimpleCnInChannel3, "OnValidated")
        ' The third row lands in slot index 0; channel 2 lands in submap column 1, and the cell
        ' holds 1, the slot's number.
        Assert.True(WaitFor(Function() unit.State.Cobranet.usCM2_RxBundle(0) = 300 AndAlso unit.State.Cobranet.ucCM2_RxSubMap(0, 1) = 1))
        f.txtSimpleCnOutBundle3.Text = "400"
        f.txtSimpleCnOutChannel3.Text = "5"
        Raise(f.txtSimpleCnOutChannel3, "OnValidated")
        Assert.True(WaitFor(Function() unit.State.Cobranet.usCM2_TxBundle(0) = 400 AndAlso unit.State.Cobranet.ucCM2_TxSubMap(0, 4) = 1))
        ' rbOutputSlot1 turns OrangeRed once slot 1 carries transmit bundle 400.
        Assert.True(WaitFor(Function() f.txtSimpleCnOutBundle3.Text = "400" AndAlso f.rbOutputSlot1.ForeColor = Color.OrangeRed))
        f.Close()
    End Sub

    <Fact> Public Sub AdvancedGridsReachTheSlotsAndABundleInUseIsMovedAfterAWarning()
        Dim unit As Unit = StartUnits("127.0.0.21,1.05")(0)
        Dim f As formMain = ConnectMain("127.0.0.21")
        f.rbControlAvanzado.Checked = True
        f.dgCobranetAdvInputs.Rows(1).Cells(f.colCobranetInputChannel.Index).Value = "3"
        f.dgCobranetAdvInputs.Rows(1).Cells(f.colCobranetInputBundle.Index).Value = "500"
        ' Advanced row 1 is slot 2: bundle 500 goes to index 1, and channel 3 puts 2, the slot
        ' number, in submap column 2.
        Assert.True(WaitFor(Function() unit.State.Cobranet.usCM2_RxBundle(1) = 500 AndAlso unit.State.Cobranet.ucCM2_RxSubMap(1, 2) = 2))
        unit.State.Cobranet.usCM2_TxBundle(1) = 700
        Assert.True(WaitFor(Function() f.rbOutputSlot2.ForeColor = Color.OrangeRed))
        Dim cell = f.dgCobranetAdvOutputs.Rows(0).Cells(f.colCobranetOutputBundle.Index)
        ' Bundle 700 already sits on slot 2, so the edit raises one warning; Cancel keeps slot 1's
        ' bundle at 0, checked after half a second of pumping.
        Dim told = Answering(DialogResult.Cancel, Sub() cell.Value = "700")
        Assert.Contains("Bundle 700 is already in use on slot 2.", told.Single())
        Pump(0.5)
        Assert.Equal(0US, unit.State.Cobranet.usCM2_TxBundle(0))
        told = Answering(DialogResult.OK, Sub() cell.Value = "701")
        Assert.Empty(told)
        Assert.True(WaitFor(Function() unit.State.Cobranet.usCM2_TxBundle(0) = 701))
        ' With OK the bundle moves: slot 1 takes 700 and slot 2 is cleared to 0.
        told = Answering(DialogResult.OK, Sub() cell.Value = "700")
        Assert.Single(told)
        Assert.True(WaitFor(Function() unit.State.Cobranet.usCM2_TxBundle(0) = 700 AndAlso unit.State.Cobranet.usCM2_TxBundle(1) = 0))
        ' The submap cell takes an output's name and stores its number, 2, in column 3 of slot
        ' index 0.
        f.dgCobranetAdvOutputs.Rows(3).Cells(f.colCobranetOutputSubmap.Index).Value = "Cobranet Out 2"
        Assert.True(WaitFor(Function() unit.State.Cobranet.ucCM2_TxSubMap(0, 3) = 2))
        f.Close()
    End Sub

    <Fact> Public Sub CobranetTabShowsTheSlotFormFromFirmware104()
        Dim units = StartUnits("127.0.0.21,1.05", "127.0.0.22,1.03")
        Dim f As formMain = ConnectMain("127.0.0.21")
        units(0).State.Cobranet.usCM2_RxBundle(2) = 42
        f.TabControl1.SelectedTab = f.TabPageCobranet
        Dim extra As formCobranetExtraConfig = GetPrivate(f, "cobranetExtraForm")
        Assert.NotNull(extra)
        Assert.False(f.LabelNoDisponible.Visible)
        Assert.True(WaitFor(Function() CStr(extra.dgRx.Rows(2).Cells(1).Value) = "42"))
        extra.dgTx.Rows(3).Cells(1).Value = "800"
        ' Column 4 of dgRx row 0 reaches submap column 2 of slot index 0, holding 6 as typed.
        extra.dgRx.Rows(0).Cells(4).Value = "6"
        Assert.True(WaitFor(Function() units(0).State.Cobranet.usCM2_TxBundle(3) = 800 AndAlso units(0).State.Cobranet.ucCM2_RxSubMap(0, 2) = 6))
        f.Close()
        f = ConnectMain("127.0.0.22")
        f.TabControl1.SelectedTab = f.TabPageCobranet
        ' The unit on firmware 1.03 gets no slot form and shows LabelNoDisponible instead.
        Assert.Null(GetPrivate(f, "cobranetExtraForm"))
        Assert.True(f.LabelNoDisponible.Visible)
        f.Close()
    End Sub
End Class
