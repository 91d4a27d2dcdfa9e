' The change-IP dialog, the discovery tool and the register tool against stand-in units.
Public Class NetworkToolsTests

    <Fact> Public Sub ChangeIpDialogMovesTheConnectedUnit()
        Dim unit As Unit = StartUnits("127.0.0.21,1.05")(0)
        Dim f As formMain = ConnectMain("127.0.0.21")
        f.TabControl1.SelectedTab = f.TabPageAdvanced
        Assert.True(WaitFor(Function() f.btnChangeIp.Enabled))
        Answering(DialogResult.OK, Sub() f.btnChangeIp.PerformClick(),
                  Sub(d)
                      Dim dialog As formChangeIp = d
                      ' Units get MACs in start order, so the first unit started ends in 01.
                      Assert.Equal("02:00:00:00:00:01", dialog.LabelMac.Text)
                      dialog.txtIP.Text = "127.0.0.23"
                      dialog.btnConfirm.PerformClick()
                  End Sub)
        ' The unit's address has already changed by the time Answering returns.
        Assert.Equal("127.0.0.23", unit.Ip)
        ' The window is still connected to the old address, so its link drops to grey.
        Assert.True(WaitFor(Function() f.lblLink.BackColor = Color.Gray, 6))
        f.Close()
        f = ConnectMain("127.0.0.23")
        Assert.True(WaitFor(Function() f.lblIP.Text = "127.0.0.23"))
        f.Close()
    End Sub

    <Fact> Public Sub ChangeIpIsNotOfferedUpToFirmware103()
        StartUnits("127.0.0.21,1.03")
        Dim f As formMain = ConnectMain("127.0.0.21")
        ' The button is checked only after 1.2 seconds of pumping, so a late enable would still be
        ' seen.
        Pump(1.2)
        Assert.False(f.btnChangeIp.Enabled)
        f.Close()
    End Sub

    Private Function OpenDiscovery() As formLDADiscover
        Dim d As New formLDADiscover()
        d.EnablePortConfiguration()
        d.Show()
        Return d
    End Function

    Private Function RowOf(d As formLDADiscover, ip As String) As DataGridViewRow
        ' Column 3 holds the IP; an IP with no row gives Nothing.
        Return d.dgDevices.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) CStr(r.Cells(3).Value) = ip)
    End Function

    <Fact> Public Sub DiscoveryFindsEveryUnitByBroadcastAndOneByUnicast()
        StartUnits("127.0.0.31,1.05", "127.0.0.32,1.03")
        Dim d As formLDADiscover = OpenDiscovery()
        ' With auto discovery off, rows come only from the button and are all present when
        ' PerformClick returns.
        d.chkAutoDiscover.Checked = False
        d.btnDiscover.PerformClick()
        Assert.Equal(2, d.dgDevices.Rows.Count)
        ' Cells 0 to 4 of the second unit's row are compared in order; its MAC uses dashes and
        ' ends in 02.
        Assert.Equal({"DalnoNor", "DN1002", "02-00-00-00-00-02", "127.0.0.32", "1.03"}, Enumerable.Range(0, 5).Select(Function(i) CStr(RowOf(d, "127.0.0.32").Cells(i).Value)))
        d.checkUnicastSend.Checked = True
        d.textIP.Text = "127.0.0.31"
        ' A unicast query to one address rebuilds the grid with that unit alone.
        d.btnDiscover.PerformClick()
        Assert.Equal(1, d.dgDevices.Rows.Count)
        Assert.NotNull(RowOf(d, "127.0.0.31"))
        ' With unicast response as well, the addressed unit still appears.
        d.checkUnicastResponse.Checked = True
        d.textIP.Text = "127.0.0.32"
        d.btnDiscover.PerformClick()
        Assert.NotNull(RowOf(d, "127.0.0.32"))
        d.Close()
    End Sub

    <Fact> Public Sub AutoDiscoveryKeepsRowsAndMarksASilentUnitRed()
        Dim units = StartUnits("127.0.0.31,1.05", "127.0.0.32,1.05")
        Dim d As formLDADiscover = OpenDiscovery()
        ' Auto discovery is on when the window opens, and it fills both rows without a click.
        Assert.True(d.chkAutoDiscover.Checked)
        Assert.True(WaitFor(Function() d.dgDevices.Rows.Count = 2))
        units(0).Stop()
        ' A unit that stops answering keeps its row, with cell 5 in red, while the answering
        ' unit's cell is not red.
        Assert.True(WaitFor(Function() RowOf(d, "127.0.0.31").Cells(5).Style.ForeColor = Color.Red, 10))
        Assert.Equal(2, d.dgDevices.Rows.Count)
        Assert.NotEqual(Color.Red, RowOf(d, "127.0.0.32").Cells(5).Style.ForeColor)
        d.Close()
    End Sub

    <Fact> Public Sub DiscoveryToolsReachOnlyTheSelectedUnit()
        Dim units = StartUnits("127.0.0.31,1.05", "127.0.0.32,1.05")
        Dim d As formLDADiscover = OpenDiscovery()
        d.chkAutoDiscover.Checked = False
        d.btnDiscover.PerformClick()
        ' Only the second unit is selected, which enables the tools group.
        d.dgDevices.ClearSelection()
        RowOf(d, "127.0.0.32").Selected = True
        Assert.True(d.GroupTools.Enabled)
        Dim printed As New IO.StringWriter
        Dim console As IO.TextWriter = System.Console.Out
        ' Units report identify requests on the console; the capture is wrapped with
        ' TextWriter.Synchronized so writes from other threads are serialized, and Finally puts
        ' the old writer back.
        System.Console.SetOut(IO.TextWriter.Synchronized(printed))
        Try
            d.btnIdentify.PerformClick()
            Assert.True(WaitFor(Function() printed.ToString().Contains("127.0.0.32 identify")))
        Finally
            System.Console.SetOut(console)
        End Try
        ' The unselected unit received no identify.
        Assert.DoesNotContain("127.0.0.31 identify", printed.ToString())
        units(0).State.Input(0).pGain = -40
        units(1).State.Input(0).pGain = -40
        ' Cancelling the confirmation leaves the gain alone; after OK, only the selected unit
        ' returns to -10.
        Answering(DialogResult.Cancel, Sub() d.btnFactoryReset.PerformClick())
        Pump(0.3)
        Assert.Equal(-40, units(1).State.Input(0).pGain)
        Answering(DialogResult.OK, Sub() d.btnFactoryReset.PerformClick())
        Assert.True(WaitFor(Function() units(1).State.Input(0).pGain = -10))
        Assert.Equal(-40, units(0).State.Input(0).pGain)
        ' An octet of 300 makes the address invalid and disables btnSetIP.
        d.textNewIP.Text = "127.0.0.300"
        Assert.False(d.btnSetIP.Enabled)
        d.textNewIP.Text = "127.0.0.33"
        Assert.True(d.btnSetIP.Enabled)
        Pump(3.2)
        d.btnSetIP.PerformClick()
        ' Only the selected unit moves; the other keeps 127.0.0.31.
        Assert.True(WaitFor(Function() units(1).Ip = "127.0.0.33"))
        Assert.Equal("127.0.0.31", units(0).Ip)
        d.Close()
    End Sub

    <Fact> Public Sub RegisterToolSetsAndGetsARegisterPerDsp()
        Dim unit As Unit = StartUnits("127.0.0.41,1.05")(0)
        Dim a As New formAdauTool()
        a.Show()
        a.txtIP.Text = "127.0.0.x"
        ' A malformed address is answered with a message, and the command panel stays disabled.
        Assert.Equal({"La dirección IP no es válida."}, Answering(DialogResult.OK, Sub() a.cmdConectar.PerformClick()))
        Assert.False(a.pComandos.Enabled)
        a.txtIP.Text = "127.0.0.41"
        a.cmdConectar.PerformClick()
        Assert.True(WaitFor(Function() a.Text = "Equipo Conectado"))
        ' Registers are kept per entry of lstDispositivo: 0x1F written at 0x40 on entry 1 reads
        ' back there, while entry 0 reads 0x0 at the same address.
        a.lstDispositivo.SelectedIndex = 1
        a.txtDireccionSet.Text = "0x40"
        a.txtDatosSet.Text = "0x1F"
        a.cmdSet.PerformClick()
        a.txtDireccionGet.Text = "0x40"
        a.cmdGet.PerformClick()
        Assert.True(WaitFor(Function() a.txtDatosGet.Text = "0x1F"))
        a.lstDispositivo.SelectedIndex = 0
        a.cmdGet.PerformClick()
        Assert.True(WaitFor(Function() a.txtDatosGet.Text = "0x0"))
        ' Text that is not a hexadecimal number, or too long for one, is answered, not sent.
        a.txtDireccionSet.Text = "zz"
        Assert.Equal({"Dirección y Datos tienen que ser números hexadecimales."}, Answering(DialogResult.OK, Sub() a.cmdSet.PerformClick()))
        ' Nine hex digits are too long for the address and get their own message.
        a.txtDireccionGet.Text = "123456789"
        Assert.Equal({"La dirección tiene que ser un número hexadecimal."}, Answering(DialogResult.OK, Sub() a.cmdGet.PerformClick()))
        ' An empty address gets a third message.
        a.txtDireccionGet.Text = ""
        Assert.Equal({"Tiene que rellenar el campo Dirección."}, Answering(DialogResult.OK, Sub() a.cmdGet.PerformClick()))
        a.cmdDesconectar.PerformClick()
        ' Disconnect sets the title at once, with no wait.
        Assert.Equal("Equipo Desconectado", a.Text)
        a.Close()
    End Sub
End Class
