Public Class ConnectionTests
    <Fact> Public Sub ConnectShowsLinkAndDisconnectLogsIt()
        Dim units = StartUnits("127.0.0.21,1.05")
        Dim f As formMain = ConnectMain("127.0.0.21")
        Assert.Contains(f.lstIncidencias.Items.Cast(Of String), Function(s) s.EndsWith("DalnoNor Connected"))
        Assert.Equal("Disconnect", f.btnConnect.Text)
        f.btnConnect.PerformClick()
        Assert.True(WaitFor(Function() f.lblLink.BackColor = Color.Gray, 6))
        Assert.Contains(f.lstIncidencias.Items.Cast(Of String), Function(s) s.EndsWith("DalnoNor Disconnected"))
        Assert.True(f.txtIP.Enabled)
        f.Close()
    End Sub
End Class
