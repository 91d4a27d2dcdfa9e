' A Windows Forms window that finds devices over UDP through an LDA_Discover object, lists them in
' a grid, and sends identify, factory reset or set-IP commands to the selected device by its MAC.
' The constructor creates the LDA_Discover instance for the port in numUDPPort. It is replaced
' whenever the port changes and disposed when the form closes. SetUnicastConfig passes the unicast
' target to it whenever the target IP or port changes and the address parses. Discovery results
' are merged into the grid by MAC, serial and model. With auto discovery on, a timer repeats
' discovery and marks rows that were not refreshed recently.
Imports System.Globalization
Imports LDA.Tools

Public Class formLDADiscover

    ''' <summary>
    ''' The one discovery object every command goes through; it is replaced on port change and
    ''' disposed on close, so each handler checks it for Nothing.
    ''' </summary>
    Dim ldaDisc As LDA_Discover
    ''' <summary>
    ''' Stays False until the constructor has built ldaDisc, so handlers that fire while control
    ''' values are first set, such as the port box's ValueChanged, exit early.
    ''' </summary>
    Dim Iniciado As Boolean = False
    ''' <summary>
    ''' Column indexes into dgDevices; they must match the grid's column order, since every cell
    ''' read and write uses them.
    ''' </summary>
    Private Const CELL_MODEL As Byte = 0
    Private Const CELL_SERIAL As Byte = 1
    Private Const CELL_MAC As Byte = 2
    Private Const CELL_IP As Byte = 3
    Private Const CELL_FWVER As Byte = 4
    Private Const CELL_LASTSEEN As Byte = 5
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ldaDisc = New LDA_Discover(numUDPPort.Value)
        ' Applies the initial unicast target if textIP already holds a valid address; it runs
        ' before Iniciado is set.
        SetUnicastConfig()
        Iniciado = True

    End Sub

    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub form_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview lets the form see Esc before the focused control.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Form_Closing(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If ldaDisc IsNot Nothing Then
            ldaDisc.Dispose()
        End If
    End Sub


    ''' <summary>
    ''' Lets a caller unlock the port box; a later change then rebuilds ldaDisc through
    ''' numUDPPort_ValueChanged.
    ''' </summary>
    Public Sub EnablePortConfiguration()
        numUDPPort.Enabled = True
    End Sub

    Private Sub checkUnicastSend_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles checkUnicastSend.CheckedChanged
        textIP.Enabled = checkUnicastSend.Checked
        ' The command handlers pass checkUnicastSend.Checked to ldaDisc on every call.
        SetUnicastConfig()
    End Sub

    Private Sub numUDPPort_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numUDPPort.ValueChanged
        If Iniciado = False Then
            Exit Sub
        End If
        ' The old instance is disposed before the replacement is built on the new port, and the
        ' unicast target is then applied again to the new instance.
        If ldaDisc IsNot Nothing Then
            ldaDisc.Dispose()
        End If
        ldaDisc = New LDA_Discover(numUDPPort.Value)
        SetUnicastConfig()

    End Sub

    Private Sub textNewIP_TextChanged(sender As Object, e As System.EventArgs) Handles textNewIP.TextChanged
        ' Only a parseable address enables Set IP, and red text marks an invalid one;
        ' btnSetIP_Click checks it again.
        If ValidNewIp() Then
            btnSetIP.Enabled = True
            textNewIP.ForeColor = Color.Black
        Else
            btnSetIP.Enabled = False
            textNewIP.ForeColor = Color.Red
        End If
    End Sub

    Private Sub textIP_TextChanged(sender As Object, e As System.EventArgs) Handles textIP.TextChanged
        If ValidUnicastIp() Then
            textIP.ForeColor = Color.Black
            ' Only a valid address is passed on, so while the user is typing, ldaDisc keeps the
            ' last valid target it received.
            SetUnicastConfig()
        Else
            textIP.ForeColor = Color.Red
        End If
    End Sub

    Private Sub dgDevices_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgDevices.SelectionChanged
        ' The tool buttons need a selected row, because each command reads the target MAC from
        ' SelectedRows(0).
        If dgDevices.SelectedRows Is Nothing Then
            GroupTools.Enabled = False
            Exit Sub
        End If
        If dgDevices.SelectedRows.Count <= 0 Then
            GroupTools.Enabled = False
        Else
            GroupTools.Enabled = True
        End If
    End Sub

    Private Sub chkAutoDiscover_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAutoDiscover.CheckedChanged
        If chkAutoDiscover.Checked Then
            btnDiscover.Enabled = False
            ' The grid is cleared once when auto mode starts; after that btnDiscover_Click keeps
            ' existing rows, so their last-seen times can age.
            dgDevices.Rows.Clear()
            Timer1.Start()
        Else
            btnDiscover.Enabled = True
            Timer1.Stop()
        End If
    End Sub

    Private Sub formLDADiscover_ResizeEnd(sender As Object, e As System.EventArgs) Handles Me.ResizeEnd
        ' Keeps the bottom controls 80 pixels above the form's bottom edge and the device group
        ' 100 pixels short of it; for example, height 600 puts the buttons at Y 520.
        btnBack.Location = New Point(btnBack.Location.X, Me.Height - 80)
        chkAutoDiscover.Location = New Point(chkAutoDiscover.Location.X, Me.Height - 80)
        btnDiscover.Location = New Point(btnDiscover.Location.X, Me.Height - 80)
        GroupBoxDevices.Height = Me.Height - GroupBoxDevices.Location.Y - 100
    End Sub

    Private Sub btnDiscover_Click(sender As System.Object, e As System.EventArgs) Handles btnDiscover.Click
        If Iniciado = False Then
            Exit Sub
        End If

        If ldaDisc Is Nothing Then
            Exit Sub
        End If

        ' When unicast send is on, an unparseable target IP blocks the command entirely.
        If checkUnicastSend.Checked And Not ValidUnicastIp() Then
            Exit Sub
        End If


        ' The found list is read right after Discover returns; the found devices themselves come
        ' from LDA_Discover.
        ldaDisc.Discover(checkUnicastSend.Checked, checkUnicastResponse.Checked)

        ' Manual discovery replaces the grid's contents, while auto mode keeps the rows and merges
        ' into them.
        If Not chkAutoDiscover.Checked Then
            dgDevices.Rows.Clear()
        End If

        Dim devs As LDA_Discover.sLDA_DEVICE()
        devs = ldaDisc.GetFoundDevices

        If devs IsNot Nothing Then
            Dim Dev As LDA_Discover.sLDA_DEVICE
            For Each Dev In devs
                devTable_Add(Dev)
            Next
        End If
    End Sub

    Private Sub btnIdentify_Click(sender As System.Object, e As System.EventArgs) Handles btnIdentify.Click
        Dim mac As String
        If Iniciado = False Then
            Exit Sub
        End If
        If ldaDisc Is Nothing Then
            Exit Sub
        End If

        If dgDevices.SelectedRows Is Nothing Then
            Exit Sub
        End If

        If checkUnicastSend.Checked And Not ValidUnicastIp() Then
            Exit Sub
        End If

        mac = dgDevices.SelectedRows(0).Cells(CELL_MAC).Value
        ' numIdDuration supplies the identify duration passed with the MAC.
        ldaDisc.Identify(numIdDuration.Value, mac, checkUnicastSend.Checked)

    End Sub

    Private Sub btnHardReset_Click(sender As System.Object, e As System.EventArgs) Handles btnFactoryReset.Click

        If Iniciado = False Then
            Exit Sub
        End If
        If ldaDisc Is Nothing Then
            Exit Sub
        End If

        If dgDevices.SelectedRows Is Nothing Then
            Exit Sub
        End If

        If checkUnicastSend.Checked And Not ValidUnicastIp() Then
            Exit Sub
        End If

        Dim mac As String
        mac = dgDevices.SelectedRows(0).Cells(CELL_MAC).Value

        Dim answer As Windows.Forms.DialogResult
        ' A factory reset is sent only after the user confirms with OK.
        answer = MessageBox.Show("This action will clear all device configuration and load its factory default values. Confirm?", "Factory Reset", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
        If answer = Windows.Forms.DialogResult.OK Then
            ldaDisc.HardReset(mac, checkUnicastSend.Checked)
        End If


    End Sub

    Private Sub btnSetIP_Click(sender As System.Object, e As System.EventArgs) Handles btnSetIP.Click
        Dim newIP As String
        Dim mac As String

        If Iniciado = False Then
            Exit Sub
        End If
        If ldaDisc Is Nothing Then
            Exit Sub
        End If

        If dgDevices.SelectedRows Is Nothing Then
            Exit Sub
        End If

        If checkUnicastSend.Checked And Not ValidUnicastIp() Then
            Exit Sub
        End If

        ' Checked again here because the button state alone does not guarantee the text is still
        ' valid.
        If Not ValidNewIp() Then
            Exit Sub
        End If

        mac = dgDevices.SelectedRows(0).Cells(CELL_MAC).Value
        newIP = textNewIP.Text

        ldaDisc.SetIP(mac, newIP, checkUnicastSend.Checked)

    End Sub

    ''' <summary>
    ''' Uses IPAddress.TryParse only as a check; the parsed value is discarded.
    ''' </summary>
    Private Function ValidUnicastIp() As Boolean
        Dim IP As System.Net.IPAddress = Nothing

        If textIP.Text IsNot Nothing Then
            If System.Net.IPAddress.TryParse(textIP.Text, IP) Then
                Return True
            End If
        End If
        Return False
    End Function

    Private Function ValidNewIp() As Boolean
        Dim IP As System.Net.IPAddress = Nothing

        If textNewIP.Text IsNot Nothing Then
            If System.Net.IPAddress.TryParse(textNewIP.Text, IP) Then
                Return True
            End If
        End If
        Return False
    End Function

    Private Sub SetUnicastConfig()
        If ldaDisc Is Nothing Then
            Exit Sub
        End If

        If ValidUnicastIp() = True Then
            ' The target is sent together with the current port value.
            ldaDisc.ConfigUnicast(textIP.Text, numUDPPort.Value)
        End If
    End Sub


    ''' <summary>
    ''' Adds or updates a row: an existing matching row is overwritten, otherwise a row is appended.
    ''' Last seen is stamped as HH:mm:ss, which Timer1_Tick later parses back.
    ''' </summary>
    Private Sub devTable_Add(ByVal dev As LDA_Discover.sLDA_DEVICE)
        Dim pos As Integer

        pos = devTable_SeekDevice(dev)
        If pos < 0 Then
            dgDevices.Rows.Add()
            ' The appended row is taken to be at the last index.
            pos = dgDevices.Rows.Count - 1
        End If

        With dgDevices.Rows(pos)
            .Cells(CELL_IP).Value = dev.IP
            .Cells(CELL_MAC).Value = dev.MAC
            .Cells(CELL_MODEL).Value = dev.model
            .Cells(CELL_SERIAL).Value = dev.serial
            .Cells(CELL_FWVER).Value = dev.fwVer
            .Cells(CELL_LASTSEEN).Value = DateTime.Now.ToString("HH:mm:ss")
        End With

    End Sub

    ''' <summary>
    ''' Returns the index of the first row whose MAC, serial and model all equal the device's, or
    ''' -1. For example, a device that reports a new IP but keeps its MAC, serial and model updates
    ''' its existing row.
    ''' </summary>
    Private Function devTable_SeekDevice(ByVal dev As LDA_Discover.sLDA_DEVICE) As Integer
        'Busca el dispositivo en la tabla

        Dim found As Boolean = False
        Dim row As Integer
        If Not dgDevices.Rows Is Nothing Then
            If dgDevices.Rows.Count <= 0 Then
                Return -1
            End If

            For row = 0 To dgDevices.Rows.Count - 1
                With dgDevices.Rows(row)

                    If .Cells(CELL_MAC).Value = dev.MAC AndAlso _
                    .Cells(CELL_SERIAL).Value = dev.serial AndAlso _
                    .Cells(CELL_MODEL).Value = dev.model Then
                        found = True
                        Exit For
                    End If
                End With
            Next
        End If

        ' After Exit For, row still holds the matching index; found tells a match apart from the
        ' loop simply running to its end.
        If found Then
            Return row
        Else
            Return -1
        End If

    End Function

    ''' <summary>
    ''' Runs every 500 ms while auto discovery is on. The timer stops during the work and restarts
    ''' only if the box is still checked, so ticks never overlap. On Error sends any failure, such
    ''' as a bad time string, to the restart at Fin.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo Fin
        ' Static, so the count survives between ticks. Colors refresh on every fourth tick that
        ' has rows: counts 1, 2 and 3 skip, and the fourth tick resets the count to 0 and
        ' recolors.
        Static countSend As Byte = 0
        Dim lastseenStr As String
        Dim lastseen As DateTime
        Dim elapsed As TimeSpan

        Timer1.Stop()
        ' btnDiscover_Click ignores its arguments, so it is called directly with Nothing; because
        ' the auto box is checked, it merges rows instead of clearing them.
        Call btnDiscover_Click(Nothing, Nothing)

        If dgDevices.Rows.Count > 0 Then

            countSend += 1
            If countSend > 3 Then
                countSend = 0

                For row As UInt16 = 0 To dgDevices.Rows.Count - 1
                    lastseenStr = dgDevices.Rows(row).Cells(CELL_LASTSEEN).Value
                    ' Last seen holds only a time of day. Parsing it yields today's date; a time
                    ' later than now was heard yesterday, before midnight.
                    lastseen = DateTime.ParseExact(lastseenStr, "H:m:s", Nothing)
                    If lastseen > DateTime.Now Then lastseen = lastseen.AddDays(-1)
                    elapsed = (DateTime.Now - lastseen)
                    ' For example, a row stamped 10:00:00 checked at 10:00:07 gives 7 seconds and
                    ' turns red. A row stamped 23:59:58 checked at 00:00:02 is moved back one day,
                    ' gives 4 seconds and stays black.
                    If elapsed.TotalSeconds > 5 Then
                        dgDevices.Rows(row).Cells(CELL_LASTSEEN).Style.ForeColor = Color.Red
                        dgDevices.Rows(row).Cells(CELL_LASTSEEN).Style.SelectionForeColor = Color.Red
                    Else
                        dgDevices.Rows(row).Cells(CELL_LASTSEEN).Style.ForeColor = Color.Black
                        dgDevices.Rows(row).Cells(CELL_LASTSEEN).Style.SelectionForeColor = Color.Black
                    End If
                Next
            End If
        End If

Fin:
        If chkAutoDiscover.Checked Then
            Timer1.Start()
        End If
    End Sub

End Class
