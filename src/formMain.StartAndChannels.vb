' Builds the main window and pushes per-channel audio settings from its controls to the device
' object zes. Load groups controls into indexable lists and restores IP, control mode, model name
' and icon from an INI file beside the executable. It then sets the title, the localized texts and
' the grids, and leaves the tabs disabled. The gain, equalizer and enable handlers act on the
' selected input or output channel. They send nothing while Automatico is True; it starts True and
' Activated clears it. Each write stops tmrRefresco first and restarts it afterwards, so the
' periodic refresh is paused while the command goes out.
Imports System.Threading
Imports System.Globalization
Imports System.Drawing
Imports System.IO
Imports System.IO.File
Imports MELDAREL.Device

Partial Public Class formMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Channel-name prefixes and the empty-selection text. Load overwrites them for Spanish or
    ''' English, so these initial values only hold until Load runs.
    ''' </summary>
    Dim strNoneText As String = "<None>"
    Dim strPhysIn As String = "Physical In "
    Dim strPhysOut As String = "Physical Out "
    Dim strCNIn As String = "Cobranet In "
    Dim strCNOut As String = "Cobranet Out "

    ''' <summary>
    ''' Sets both thread cultures before InitializeComponent so the form's resources load in the
    ''' requested language. The UI culture is then narrowed to the neutral culture from the first
    ''' two letters, e.g. "es-ES" gives "es". Under On Error Resume Next, an unknown or too-short
    ''' lang only skips the failing statements, and InitializeComponent still runs.
    ''' </summary>
    Public Sub New(ByVal lang As String)
        On Error Resume Next
        Dim swCulture As New System.Globalization.CultureInfo(lang)
        Thread.CurrentThread.CurrentUICulture = swCulture
        Thread.CurrentThread.CurrentCulture = swCulture
        System.Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo(lang.Substring(0, 2))
        Me.currLang = lang
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clearing Automatico here lets the handlers below start sending to the device. Nothing shown
    ''' sets it back to True, so later activations change nothing.
    ''' </summary>
    Private Sub formMain_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Automatico = False
    End Sub

    ''' <summary>
    ''' Hides the window, closes the device and drops the reference before removing the extra
    ''' Cobranet form. On Error Resume Next keeps a failing pClose from stopping the rest of the
    ''' cleanup.
    ''' </summary>
    Private Sub formMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error Resume Next
        Me.Visible = False
        zes.pClose()
        zes = Nothing
        UninstallCobranetExtraForm()

    End Sub

    ''' <summary>
    ''' Device object created with the form. Every handler in this file sends its settings through
    ''' it.
    ''' </summary>
    Dim zes As New ZES22
    ''' <summary>
    ''' True while the form is built and loaded, so control values set by code in that phase are not
    ''' sent to the device.
    ''' </summary>
    Dim Automatico As Boolean = True
    Dim Conectado As Boolean = False

    Private Sub formMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Application start path
        Dim applicationPath As String = System.IO.Path.GetFullPath(System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath))
        ' The INI file is looked up in the executable's folder, not the current working directory.
        Dim iniFilePath As String = System.IO.Path.Combine(applicationPath, INI_FILENAME)

        Dim modelFound As Boolean
        Dim iconFound As Boolean

        Dim modelRead As String = String.Empty
        Dim iconRead As String = String.Empty

        ' Each list keeps its controls in channel order: index 0 is channel 1, so other code can
        ' reach a channel's control by position.
        Me.rbEntradas = New ArrayList(New RadioButton() {rbIN1, rbIN2, rbIN3, rbIN4})
        Me.chkSalidas = New ArrayList(New CheckBox() {chkOUT1, chkOUT2, chkOUT3, chkOUT4})
        Me.labelsPhyIn = New ArrayList(New Label() {labelIN1, labelIN2, labelIN3, labelIN4})
        Me.labelsPhyOut = New ArrayList(New Label() {labelPhyOut1, labelPhyOut2, labelPhyOut3, labelPhyOut4})
        Me.panelsCobranetInputs = New ArrayList(New Panel() {panelCobranetIn1, panelCobranetIn2, panelCobranetIn3, panelCobranetIn4})
        Me.labelsCobranetInputs = New ArrayList(New Label() {labelCobranetIn1, labelCobranetIn2, labelCobranetIn3, labelCobranetIn4})
        Me.panelsCobranetOutputs = New ArrayList(New Panel() {panelCobranetOut1, panelCobranetOut2, panelCobranetOut3, panelCobranetOut4})
        Me.labelsCobranetOutputs = New ArrayList(New Label() {labelCobranetOut1, labelCobranetOut2, labelCobranetOut3, labelCobranetOut4})
        Me.txtSimpleCnInBundles = New ArrayList(New TextBox() {txtSimpleCnInBundle1, txtSimpleCnInBundle2, txtSimpleCnInBundle3, txtSimpleCnInBundle4})
        Me.txtSimpleCnInChannels = New ArrayList(New TextBox() {txtSimpleCnInChannel1, txtSimpleCnInChannel2, txtSimpleCnInChannel3, txtSimpleCnInChannel4})
        Me.txtSimpleCnOutBundles = New ArrayList(New TextBox() {txtSimpleCnOutBundle1, txtSimpleCnOutBundle2, txtSimpleCnOutBundle3, txtSimpleCnOutBundle4})
        Me.txtSimpleCnOutChannels = New ArrayList(New TextBox() {txtSimpleCnOutChannel1, txtSimpleCnOutChannel2, txtSimpleCnOutChannel3, txtSimpleCnOutChannel4})
        Me.lineasSimpleMode = New ArrayList(New PowerPacks.LineShape() {L1, L2, L3, L4})
        ' The advanced matrix uses twelve inputs, twelve outputs and twelve lines, against four
        ' per side in simple mode.
        Me.advMatrixInputLabels = New ArrayList(New Label() {labelMatrixAdvIn1,
                                                          labelMatrixAdvIn2,
                                                          labelMatrixAdvIn3,
                                                          labelMatrixAdvIn4,
                                                          labelMatrixAdvIn5,
                                                          labelMatrixAdvIn6,
                                                          labelMatrixAdvIn7,
                                                          labelMatrixAdvIn8,
                                                          labelMatrixAdvIn9,
                                                          labelMatrixAdvIn10,
                                                          labelMatrixAdvIn11,
                                                          labelMatrixAdvIn12})
        Me.advMatrixInputsRb = New ArrayList(New RadioButton() {rbMatrixAdvIn1,
                                                        rbMatrixAdvIn2,
                                                        rbMatrixAdvIn3,
                                                        rbMatrixAdvIn4,
                                                        rbMatrixAdvIn5,
                                                        rbMatrixAdvIn6,
                                                        rbMatrixAdvIn7,
                                                        rbMatrixAdvIn8,
                                                        rbMatrixAdvIn9,
                                                        rbMatrixAdvIn10,
                                                        rbMatrixAdvIn11,
                                                        rbMatrixAdvIn12})
        Me.advMatrixOutputsChk = New ArrayList(New CheckBox() {cbMatrixAdvOut1,
                                                        cbMatrixAdvOut2,
                                                        cbMatrixAdvOut3,
                                                        cbMatrixAdvOut4,
                                                        cbMatrixAdvOut5,
                                                        cbMatrixAdvOut6,
                                                        cbMatrixAdvOut7,
                                                        cbMatrixAdvOut8,
                                                        cbMatrixAdvOut9,
                                                        cbMatrixAdvOut10,
                                                        cbMatrixAdvOut11,
                                                        cbMatrixAdvOut12})
        Me.advMatrixLines = New ArrayList(New PowerPacks.LineShape() {LineMatrixAdv1,
                                                                  LineMatrixAdv2,
                                                                  LineMatrixAdv3,
                                                                  LineMatrixAdv4,
                                                                  LineMatrixAdv5,
                                                                  LineMatrixAdv6,
                                                                  LineMatrixAdv7,
                                                                  LineMatrixAdv8,
                                                                  LineMatrixAdv9,
                                                                  LineMatrixAdv10,
                                                                  LineMatrixAdv11,
                                                                  LineMatrixAdv12})

        ' Groups the eight rectangle shapes the same way, so they can be reached by index.
        Me.RectangleShapes = New ArrayList(New PowerPacks.RectangleShape() {RectangleShape1,
                                                                            RectangleShape2,
                                                                            RectangleShape3,
                                                                            RectangleShape4,
                                                                            RectangleShape5,
                                                                            RectangleShape6,
                                                                            RectangleShape7,
                                                                            RectangleShape8})


        If (IniFileGetKey(iniFilePath, INI_SECTION, INI_KEY_IP, modelRead)) Then

            modelRead = modelRead.Trim()
            If ((modelRead.Length > 4) And (modelRead.Length < 16)) Then
                txtIP.Text = modelRead
            End If
        End If

        If (IniFileGetKey(iniFilePath, INI_SECTION, INI_KEY_CONTROL_MODE, modelRead)) Then

            ' Case-insensitive match on four words in English or Spanish selects advanced mode.
            ' Any other value leaves the radio button as the designer set it.
            If ((modelRead.Trim().ToLower() = "full") Or (modelRead.Trim().ToLower() = "completo") Or (modelRead.Trim().ToLower() = "advanced") Or (modelRead.Trim().ToLower() = "avanzado")) Then
                rbControlAvanzado.Checked = True
            End If
        End If
        ' Model and icon are both read so they can be applied together. If either key is missing,
        ' modelName and the window icon stay unchanged.
        modelFound = IniFileGetKey(iniFilePath, INI_SECTION, INI_KEY_MODEL, modelRead)
        iconFound = IniFileGetKey(iniFilePath, INI_SECTION, INI_KEY_ICON, iconRead)

        If ((modelFound) And (iconFound)) Then
            modelName = modelRead
            ' The icon path in the INI is relative to the application folder. If the file is
            ' missing, the icon is hidden instead of throwing.
            Dim iconFullName As String = System.IO.Path.Combine(applicationPath, iconRead)
            If (System.IO.File.Exists(iconFullName)) Then
                Me.Icon = New Icon(iconFullName)
            Else
                Me.ShowIcon = False
            End If
        End If

        Dim versionStr() As String
        versionStr = Application.ProductVersion.Split(".")

        If (versionStr.Length = 4) Then

            Me.Text = Me.modelName + " Setup v" + versionStr(0) + "." + versionStr(1)

        Else
            Me.Text = Me.modelName + " Setup v" + Application.ProductVersion()

        End If
        ' Puts the title as a header at the top of the incident list, followed by a blank
        ' separator line.
        Me.lstIncidencias.Items.Insert(0, "--- " & Me.Text & " ---")
        Me.lstIncidencias.Items.Insert(1, "")

        'formMain idiomas
        If Me.currLang = "es-ES" Then
            ' Only the exact value "es-ES" gets Spanish texts. Other Spanish cultures, such as
            ' "es-MX", fall to English.
            Me.strNoneText = "<Ninguna>"
            Me.strPhysIn = "E. Física "
            Me.strPhysOut = "S. Física "
            Me.strCNIn = "E. Cobranet "
            Me.strCNOut = "S. Cobranet "
        Else
            Me.strNoneText = "<None>"
            Me.strPhysIn = "Physical In "
            Me.strPhysOut = "Physical Out "
            Me.strCNIn = "Cobranet In "
            Me.strCNOut = "Cobranet Out "
        End If
        ' Clearing first and then adding eight rows gives each Cobranet grid a fixed set of eight
        ' rows, whatever rows the designer left.
        Me.dgCobranetAdvInputs.Rows.Clear()
        Me.dgCobranetAdvInputs.Rows.Add(8)

        Me.dgCobranetAdvOutputs.Rows.Clear()
        Me.dgCobranetAdvOutputs.Rows.Add(8)

        ' The field and the radio button are set together so the selected slot and the UI agree
        ' from the start.
        selectedOutputSlot = 1
        Me.rbOutputSlot1.Checked = True

        'Chapuza..deshabilits formulario principal
        SetFormItemsEnable(False)

        ' controlAvanzado is copied only after the INI may have checked the advanced radio button.
        ' sistemaIniciado is set before ActualizaModelo and ActualizaEtiquetasES run.
        controlAvanzado = rbControlAvanzado.Checked
        sistemaIniciado = True
        ActualizaModelo(2, 2, True)
        ActualizaEtiquetasES()
        ' Every tab page, the info group and the action panel start disabled. None of the code
        ' here enables them again.
        For Each objectTabPage As Object In Me.TabControl1.TabPages
            objectTabPage.Enabled = False
        Next
        GroupBoxInfo.Enabled = False
        panelAcciones.Enabled = False
        ' The discovery label is only relabelled when the INI names a model.
        If (modelFound) Then
            If Me.currLang = "es-ES" Then
                LabelMELDARELDiscoverTool.Text = "Herramienta Discovery"
            Else
                LabelMELDARELDiscoverTool.Text = "Device Discovery Tool"

            End If
        End If
    End Sub


    ''' <summary>
    ''' The value label always follows the trackbar, even while Automatico is True; only the device
    ''' write is skipped then. The linear gain applies to the selected output channel.
    ''' </summary>
    Private Sub tkbGainLinear_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tkbGainLinear.Scroll
        On Error Resume Next
        Dim ch As Byte
        ch = CByte(curSelectedOutputCh)

        Me.lblGainLinearInput.Text = Me.tkbGainLinear.Value
        If Automatico Then Exit Sub

        ' Because of On Error Resume Next, a failing device call is skipped and the timer is still
        ' restarted.
        Me.tmrRefresco.Stop()
        Me.zes.foSetGainOutputLinear(ch, Me.tkbGainLinear.Value)

        Me.tmrRefresco.Start()

    End Sub

    ''' <summary>
    ''' The Boolean given to foSetGain selects the side: True for the selected input channel here,
    ''' False for an output in the next handler.
    ''' </summary>
    Private Sub tkbGainInput_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tkbGainInput.Scroll
        On Error Resume Next
        Dim ch As Byte
        ch = CByte(curSelectedInputCh)
        Me.lblGainInput.Text = Me.tkbGainInput.Value
        If Automatico Then Exit Sub

        Me.tmrRefresco.Stop()
        Me.zes.foSetGain(ch, True, Me.tkbGainInput.Value)

        Me.tmrRefresco.Start()

    End Sub

    Private Sub tkbGainOutput_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tkbGainOutput.Scroll
        On Error Resume Next
        Dim ch As Byte
        ch = CByte(curSelectedOutputCh)
        Me.lblGainOutput.Text = Me.tkbGainOutput.Value
        If Automatico Then Exit Sub

        Me.tmrRefresco.Stop()
        Me.zes.foSetGain(ch, False, Me.tkbGainOutput.Value)

        Me.tmrRefresco.Start()

    End Sub

    ''' <summary>
    ''' One handler serves boost, Q/slope and frequency, and sends all four band values in one call.
    ''' The band selector is not in the Handles list, so changing only the band sends nothing. Each
    ''' value must fit its target type, e.g. boost within -128 to 127 for SByte. An out-of-range
    ''' value makes the conversion throw, and the whole call is then skipped.
    ''' </summary>
    Private Sub nudInputEqualizer_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudEqInputBoost.ValueChanged, nudEqInputQ_Slope.ValueChanged, nudEqInputFreq.ValueChanged
        On Error Resume Next
        Dim ch As Byte = CByte(curSelectedInputCh)
        If Automatico Then Exit Sub
        Me.tmrRefresco.Stop()
        Me.zes.foSetEqualizer(ch, True, Convert.ToByte(nudEqInputBand.Value), Convert.ToSByte(nudEqInputBoost.Value), Convert.ToUInt16(nudEqInputFreq.Value), Convert.ToUInt16(nudEqInputQ_Slope.Value))
        Me.tmrRefresco.Start()
    End Sub

    ''' <summary>
    ''' Output-side twin of the input equalizer handler. It uses the selected output channel and
    ''' False for the side.
    ''' </summary>
    Private Sub nudOutputEqualizer_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudEqOutputBoost.ValueChanged, nudEqOutputQ_Slope.ValueChanged, nudEqOutputFreq.ValueChanged
        On Error Resume Next
        Dim ch As Byte = CByte(curSelectedOutputCh)

        If Automatico Then Exit Sub
        Me.tmrRefresco.Stop()
        Me.zes.foSetEqualizer(ch, False, Convert.ToByte(nudEqOutputBand.Value), Convert.ToSByte(nudEqOutputBoost.Value), Convert.ToUInt16(nudEqOutputFreq.Value), Convert.ToUInt16(nudEqOutputQ_Slope.Value))
        Me.tmrRefresco.Start()

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if wired up elsewhere. It sends the same four values
    ''' as the input numeric handler.
    ''' </summary>
    Private Sub tkbEqInputGain_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next

        Dim ch As Byte = CByte(curSelectedInputCh)

        If Automatico Then Exit Sub
        Me.tmrRefresco.Stop()
        Me.zes.foSetEqualizer(ch, True, Convert.ToByte(nudEqInputBand.Value), Convert.ToSByte(nudEqInputBoost.Value), Convert.ToUInt16(nudEqInputFreq.Value), Convert.ToUInt16(nudEqInputQ_Slope.Value))

        Me.tmrRefresco.Start()

    End Sub

    ''' <summary>
    ''' Output counterpart of the previous method, likewise without a Handles clause.
    ''' </summary>
    Private Sub tkbEqOutputGain_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Dim ch As Byte
        ch = CByte(curSelectedOutputCh)

        If Automatico Then Exit Sub
        Me.tmrRefresco.Stop()
        Me.zes.foSetEqualizer(ch, False, Convert.ToByte(nudEqOutputBand.Value), Convert.ToSByte(nudEqOutputBoost.Value), Convert.ToUInt16(nudEqOutputFreq.Value), Convert.ToUInt16(nudEqOutputQ_Slope.Value))

        Me.tmrRefresco.Start()

    End Sub

    ''' <summary>
    ''' Switches the whole equalizer of the selected input channel on or off. Its band values are
    ''' left as they are.
    ''' </summary>
    Private Sub chkEqInputEnable_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEqInputEnable.CheckedChanged
        On Error Resume Next
        Dim ch As Byte
        ch = CByte(curSelectedInputCh)

        If Automatico Then Exit Sub

        Me.tmrRefresco.Stop()
        Me.zes.foSetEnableEqualizer(ch, True, Me.chkEqInputEnable.Checked)
        Me.tmrRefresco.Start()

    End Sub

    ''' <summary>
    ''' Same switch for the selected output channel.
    ''' </summary>
    Private Sub chkEqOutputEnable_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEqOutputEnable.CheckedChanged
        On Error Resume Next
        Dim ch As Byte
        ch = CByte(curSelectedOutputCh)

        If Automatico Then Exit Sub

        Me.tmrRefresco.Stop()
        Me.zes.foSetEnableEqualizer(ch, False, Me.chkEqOutputEnable.Checked)
        Me.tmrRefresco.Start()

    End Sub

    ''' <summary>
    ''' Limiter, filter and tone exist only on outputs. These three handlers pass
    ''' curSelectedOutputCh as it is, without the CByte conversion used above.
    ''' </summary>
    Private Sub chkLimiterEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLimiterEnable.CheckedChanged
        On Error Resume Next
        If Automatico Then Exit Sub
        Me.tmrRefresco.Stop()
        Me.zes.foSetEnableLimiter(Me.curSelectedOutputCh, Me.chkLimiterEnable.Checked)
        Me.tmrRefresco.Start()

    End Sub

    ''' <summary>
    ''' Turns the filter of the selected output channel on or off, with the same timer pause as the
    ''' other writes.
    ''' </summary>
    Private Sub chkFiltroEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltroEnable.CheckedChanged
        On Error Resume Next
        If Automatico Then Exit Sub
        Me.tmrRefresco.Stop()
        Me.zes.foSetEnableFilter(Me.curSelectedOutputCh, Me.chkFiltroEnable.Checked)
        Me.tmrRefresco.Start()

    End Sub

    ''' <summary>
    ''' Turns the tone of the selected output channel on or off in the same way.
    ''' </summary>
    Private Sub chkTonoEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTonoEnable.CheckedChanged
        On Error Resume Next
        If Automatico Then Exit Sub

        Me.tmrRefresco.Stop()
        Me.zes.foSetEnableTone(Me.curSelectedOutputCh, Me.chkTonoEnable.Checked)
        Me.tmrRefresco.Start()

    End Sub
End Class
