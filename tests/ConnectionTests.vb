''' <summary>
''' Covers the link lamp and incident log. A connect toward an address no unit answers leaves
''' lblLink grey with no Connected entry. A unit that answers logs Connected and turns the button to
''' Disconnect. Clicking that button greys the link again, logs Disconnected and re-enables the IP
''' box.
''' </summary>
Public Class ConnectionTests
    <Fact> Public Sub ConnectShowsLinkAndDisconnectLogsIt()
        StartUnits("127.0.0.21,1.05")
        ' A loopback address where no unit answers never connects.
        Dim f As New formMain("en-GB")
        f.Show()
        f.txtIP.Text = "127.0.0.29"
        f.btnConnect.PerformClick()
        Pump(2.5)
        Assert.Equal(Color.Gray, f.lblLink.BackColor)
        Assert.DoesNotContain(f.lstIncidencias.Items.Cast(Of String), Function(s) s.EndsWith("Connected"))
        f.Close()
        f = ConnectMain("127.0.0.21")
        Assert.Contains(f.lstIncidencias.Items.Cast(Of String), Function(s) s.EndsWith("DalnoNor Connected"))
        Assert.Equal("Disconnect", f.btnConnect.Text)
        f.btnConnect.PerformClick()
        Assert.True(WaitFor(Function() f.lblLink.BackColor = Color.Gray, 6))
        Assert.Contains(f.lstIncidencias.Items.Cast(Of String), Function(s) s.EndsWith("DalnoNor Disconnected"))
        Assert.True(f.txtIP.Enabled)
        f.Close()
    End Sub
End Class
