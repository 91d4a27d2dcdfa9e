' The windows' resources: layout and texts in both languages.
Public Class ResourcesTests

    ' Visible controls that leave their parent's client area or cover a visible sibling.
    Private Function Misplaced(parent As Control) As List(Of String)
        ' Collects faults depth-first, so a nested fault is listed after its own parent's checks
        ' and before the next sibling's.
        Dim bad As New List(Of String)
        ' Controls with zero width count as not shown, so they are never checked and never
        ' recursed into.
        Dim shown = parent.Controls.Cast(Of Control).Where(Function(c) c.Visible AndAlso c.Width > 0).ToList()
        For Each c In shown
            ' Tab pages are exempt from the containment test because their tab control sets their
            ' bounds.
            If Not parent.ClientRectangle.Contains(c.Bounds) AndAlso Not TypeOf c Is TabPage Then bad.Add(c.Name & " outside " & parent.Name)
            For Each other In shown
                ' The ordinal name test reports each overlapping pair once, from the side whose
                ' name sorts first: if btnA and btnB overlap, only "btnA covers btnB" is added.
                If other IsNot c AndAlso String.CompareOrdinal(c.Name, other.Name) < 0 AndAlso c.Bounds.IntersectsWith(other.Bounds) Then bad.Add(c.Name & " covers " & other.Name)
            Next
            ' Recursing into shown children checks group boxes and tab pages too, while children
            ' of hidden controls are skipped.
            bad.AddRange(Misplaced(c))
        Next
        Return bad
    End Function

    <Theory>
    <InlineData("en-GB", "Connect", "Output channel", "Identify", "Cancel")>
    <InlineData("es-ES", "Conectar", "Canal de salida", "Identificar", "Cancelar")>
    Public Sub WindowsLayOutInsideTheirParentsWithTheirTexts(lang As String, connect As String, output As String, identify As String, cancel As String)
        StartUnits()
        Dim f As New formMain(lang)
        f.Show()
        Assert.Empty(Misplaced(f))
        ' The main window must also fit a 1280×800 screen.
        Assert.True(f.Width <= 1280 AndAlso f.Height <= 800)
        Assert.Equal(connect, f.btnConnect.Text)
        Assert.Equal(output, f.GroupBoxSalida.Text)
        f.rbControlAvanzado.Checked = True
        ' The audio page is checked directly after switching to advanced control, since the
        ' recursion from the window only reaches visible controls.
        Assert.Empty(Misplaced(f.TabPageAudio))
        f.Close()
        Dim d As New formLDADiscover()
        d.Show()
        Assert.Empty(Misplaced(d))
        Assert.Equal(identify, d.btnIdentify.Text)
        ' The tooltip on the set-IP button must be present in either language.
        Assert.False(String.IsNullOrEmpty(d.ToolTip1.GetToolTip(d.btnSetIP)))
        d.Close()
        Dim c As New formChangeIp(lang, "02:00:00:00:00:01", "127.0.0.1")
        c.Show()
        Assert.Empty(Misplaced(c))
        Assert.Equal(cancel, c.btnCancel.Text)
        c.Close()
    End Sub
End Class
