' The routing matrix, simple and advanced, against a stand-in unit.
Public Class MatrixTests
    Inherits ConnectedMainTests

    <Fact> Public Sub RoutesShowAndOutputBoxesRouteTheSelectedSource()
        unit.State.Cobranet.ucCM2_Salida(1) = 1
        ' Index 1 is Physical Out 2 and value 1 is Physical In 1, so the line starts 10 pixels
        ' below rbIN1's top.
        Assert.True(WaitFor(Function() f.chkOUT2.Checked AndAlso f.L2.Visible AndAlso f.L2.Y1 = f.rbIN1.Top + 10))
        f.rbControlAvanzado.Checked = True
        Dim centre As Integer = f.rbMatrixAdvIn1.Top + f.rbMatrixAdvIn1.Height \ 2
        ' The advanced grid draws from the source button's vertical centre rather than from Top +
        ' 10.
        Assert.True(WaitFor(Function() f.LineMatrixAdv2.Visible AndAlso f.LineMatrixAdv2.Y1 = centre AndAlso f.cbMatrixAdvOut2.Checked))
        Assert.False(f.cbMatrixAdvOut5.Checked)
        f.cbMatrixAdvOut5.Checked = True
        ' Out 5 in the advanced grid is index 8; ticking it writes 1 there and unticking writes 0.
        Assert.True(WaitFor(Function() unit.State.Cobranet.ucCM2_Salida(8) = 1))
        f.cbMatrixAdvOut5.Checked = False
        Assert.True(WaitFor(Function() unit.State.Cobranet.ucCM2_Salida(8) = 0))
        ' Back in simple mode, ticking Physical Out 2 for Physical In 2 routes it there.
        f.rbControlSencillo.Checked = True
        f.rbIN2.Checked = True
        ' Clearing and then setting the box makes a change event fire, whatever state the source
        ' switch left it in.
        f.chkOUT2.Checked = False
        f.chkOUT2.Checked = True
        Assert.True(WaitFor(Function() unit.State.Cobranet.ucCM2_Salida(1) = 2))
        f.Close()
    End Sub

    <Fact> Public Sub SimpleMatrixHidesTheLineOfASourcePastItsRows()
        ' 2 x 2: the rows are Physical In 1-2 and Cobranet In 1-2; source 11 is Cobranet In 3.
        unit.State.Cobranet.ucCM2_Salida(0) = 11
        Assert.True(WaitFor(Function() Not f.L1.Visible))
        ' Source 10 is the fourth row, Cobranet In 2.
        unit.State.Cobranet.ucCM2_Salida(0) = 10
        Assert.True(WaitFor(Function() f.L1.Visible AndAlso f.L1.Y1 = f.rbIN4.Top + 10))
        f.Close()
    End Sub

    <Fact> Public Sub AdvancedMatrixWithoutInputsSelectsTheFirstCobranetSource()
        f.rbControlAvanzado.Checked = True
        unit.State.Data.num_entradas = 0
        unit.State.Data.num_salidas = 4
        ' 0 inputs and 4 outputs select model rb04.
        Assert.True(WaitFor(Function() f.rb04.Checked))
        Pump(1)
        Assert.True(f.rbMatrixAdvIn5.Checked)
        Assert.False(f.rbMatrixAdvIn4.Enabled)
        f.Close()
    End Sub
End Class
