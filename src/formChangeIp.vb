' Shows a device's current MAC and IP, lets the user edit the IP, and on confirm sends it to the
' device addressed by MAC, then closes.
Imports LDA.Tools

Public Class formChangeIp
    Private devMAC As String = String.Empty
    Public Sub New(ByVal lang As String, ByVal curMac As String, ByVal curIp As String)

        Dim culture As New Globalization.CultureInfo(lang)
        Threading.Thread.CurrentThread.CurrentUICulture = culture
        Threading.Thread.CurrentThread.CurrentCulture = culture
        ' Replaces the UI culture with the neutral two-letter one, e.g. "de-DE" gives "de"; lang
        ' needs at least two characters.
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(lang.Substring(0, 2))

        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.LabelMac.Text = curMac
        Me.LabelIP.Text = curIp
        Me.txtIP.Text = curIp
        ' Stored colon-separated for SetIP, e.g. "00-1A-2B" becomes "00:1A:2B".
        Me.devMAC = curMac.Replace("-", ":")
    End Sub

    Private Sub btnConfirm_Click(sender As Object, e As EventArgs) Handles btnConfirm.Click
        Dim searchDev As New LDA.Tools.LDA_Discover(60000)
        searchDev.SetIP(Me.devMAC, Me.txtIP.Text, False)
        Threading.Thread.Sleep(300)
        searchDev.Dispose()
        searchDev = Nothing
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
