' Model change, presets and restart, against a stand-in unit.
Public Class ModelAndPresetTests
    Inherits ConnectedMainTests

    <Fact> Public Sub ModelChangeRestartsTheUnitWithTheNewInputsAndOutputs()
        ' Choosing model 3 x 1 brings one restart message, and the audio tab stays disabled until
        ' the unit answers again.
        Dim told = Answering(DialogResult.OK, Sub() f.rb31.Checked = True)
        Assert.Equal({"DalnoNor will now restart automatically"}, told)
        Assert.False(f.TabPageAudio.Enabled)
        Assert.True(WaitFor(Function() unit.State.Data.num_entradas = 3 AndAlso unit.State.Data.num_salidas = 1))
        ' The 15 seconds cover the restart; afterwards rbEntrada3 shows, and rbSalida2 stays
        ' hidden with one output.
        Assert.True(WaitFor(Function() f.TabPageAudio.Enabled AndAlso f.rbEntrada3.Visible, 15))
        Assert.False(f.rbSalida2.Visible)
        Assert.True(f.rb31.Checked)
        f.Close()
    End Sub

    <Fact> Public Sub PresetFileSavedAndLoadedBackRestoresTheSettings()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".dnp")
        ' ChooseFile answers the save dialog with path, and any message box is answered OK.
        Answering(DialogResult.OK, Sub() f.btnGuardarPreset.PerformClick(), ChooseFile(f.SaveFileDialog, path))
        Assert.True(IO.File.Exists(path))
        ' The gain moves away from -10 after saving, so loading the file shows its effect.
        unit.State.Input(0).pGain = -55
        Dim told = Answering(DialogResult.OK, Sub() f.btnCargarPreset.PerformClick(), ChooseFile(f.OpenFileDialog, path))
        ' This path names the device generically, where model change and unit preset load name the
        ' unit.
        Assert.Equal({"Device will now restart automatically"}, told)
        Assert.True(WaitFor(Function() unit.State.Input(0).pGain = -10))
        ' The form reads -10 back after the restart; this wait allows 10 seconds.
        Assert.True(WaitFor(Function() f.tkbGainInput.Value = -10, 10))
        ' A file of another model leaves the unit alone and names the model it needs.
        unit.State.Data.num_entradas = 3
        unit.State.Data.num_salidas = 1
        Assert.True(WaitFor(Function() f.rb31.Checked))
        unit.State.Input(0).pGain = -55
        told = Answering(DialogResult.OK, Sub() f.btnCargarPreset.PerformClick(), ChooseFile(f.OpenFileDialog, path))
        Assert.Single(told)
        Assert.Contains("device model must be set to 2 inputs x 2 outputs.", told(0))
        ' The half-second pump gives any preset send time to arrive, so an unchanged -55 shows
        ' none was sent.
        Pump(0.5)
        Assert.Equal(-55, unit.State.Input(0).pGain)
        IO.File.Delete(path)
        f.Close()
    End Sub

    <Fact> Public Sub UnitPresetsStoreLoadAndFactory()
        unit.State.Output(0).pGain = -33
        ' Stores the unit's preset while its output gain is -33.
        f.btnGuardarDefault.PerformClick()
        Assert.True(WaitFor(Function() f.tkbGainOutput.Value = -33))
        unit.State.Output(0).pGain = -44
        ' Loading the stored preset brings back -33 and restarts the unit.
        Dim told = Answering(DialogResult.OK, Sub() f.btnCargaDefault.PerformClick())
        Assert.Equal({"DalnoNor will now restart automatically"}, told)
        Assert.True(WaitFor(Function() unit.State.Output(0).pGain = -33))
        ' The unit is silent while it restarts, then answers again.
        Assert.True(WaitFor(Function() f.lstIncidencias.Items.Cast(Of String).Any(Function(s) s.EndsWith("Disconnected")), 6))
        Assert.True(WaitFor(Function() f.lblLink.BackColor <> Color.Gray AndAlso f.tkbGainOutput.Value = -33, 6))
        ' Factory settings put the output gain back at -10.
        Answering(DialogResult.OK, Sub() f.btnCargarFabrica.PerformClick())
        Assert.True(WaitFor(Function() unit.State.Output(0).pGain = -10))
        f.Close()
    End Sub
End Class
