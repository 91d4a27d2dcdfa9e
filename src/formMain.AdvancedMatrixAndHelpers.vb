' Keeps the advanced routing matrix on the main form in step with the CobraNet state in
' zes.Info.Cobranet, and writes CobraNet bundle and channel assignments back through
' zes.foSetBundleCobraNet and zes.foSetSubMapCobraNet. ActualizaModoAvanzado relabels the matrix
' controls when the model's input count changes and then redraws one route line per output slot
' with MatrixAdvancedMakeRouteLine. It finishes with UpdateAdvancedMatrixSelectedSource, which
' finds a source's lines by comparing each line's start Y with that button's centre, so both
' methods must compute that Y the same way. The remaining helpers embed the extra CobraNet form in
' its tab, log timestamped messages, grey out the form, and read or write INI keys through one
' shared key-finding routine.
Imports System.Drawing
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports MELDAREL.Device
Imports Microsoft.VisualBasic.PowerPacks
Partial Public Class formMain
    Inherits System.Windows.Forms.Form

    Private Sub ActualizaModoAvanzado()
        ' Starting at -1 makes the first call take the relabel branch unless modelInputsCount is
        ' itself -1. Only the input count is compared, so a change in modelOutputsCount alone does
        ' not re-run that branch.
        Static lastModelInputsCount As Integer = -1
        Dim intPos As Integer
        If lastModelInputsCount <> modelInputsCount Then
            'Primera llamada desde que se carga el programa, hay que actualizar todos los elementos graficos
            'en base a las entradas/salidas del modelo actual a la entrada/salida (del dialogo y (S)RAM) correspondende

            'Actualizacion de los textos de las etiquetas y la accesibilidad de los control en el modo avanzado
            For intPos = 1 To 4
                'Entradas
                CType(advMatrixInputLabels.Item(intPos - 1), Windows.Forms.Label).Text = Me.strPhysIn & intPos.ToString
                ' Matrix positions 0-3 are the physical ports and are enabled only up to the
                ' model's count: with modelInputsCount = 2, IN1 and IN2 are enabled and IN3 and
                ' IN4 are greyed.
                CType(advMatrixInputLabels.Item(intPos - 1), Windows.Forms.Label).ForeColor = Color.Navy
                CType(advMatrixInputLabels.Item(intPos - 1), Windows.Forms.Label).Enabled = intPos <= modelInputsCount
                CType(advMatrixInputsRb.Item(intPos - 1), Windows.Forms.RadioButton).Enabled = intPos <= modelInputsCount

                'Salidas
                CType(advMatrixOutputsChk.Item(intPos - 1), Windows.Forms.CheckBox).Text = Me.strPhysOut & intPos.ToString
                CType(advMatrixOutputsChk.Item(intPos - 1), Windows.Forms.CheckBox).ForeColor = Color.Navy
                CType(advMatrixOutputsChk.Item(intPos - 1), Windows.Forms.CheckBox).Enabled = intPos <= modelOutputsCount
            Next

            For intPos = 1 To 8
                ' Positions 4-11 hold CobraNet channels 1-8, drawn in black rather than navy and
                ' never disabled. Each channel gets a default straight line from input n to output
                ' n.
                CType(advMatrixInputLabels.Item(4 + intPos - 1), Windows.Forms.Label).Text = Me.strCNIn & intPos.ToString
                CType(advMatrixInputLabels.Item(4 + intPos - 1), Windows.Forms.Label).ForeColor = Color.Black
                CType(advMatrixOutputsChk.Item(4 + intPos - 1), Windows.Forms.CheckBox).Text = Me.strCNOut & intPos.ToString
                CType(advMatrixOutputsChk.Item(4 + intPos - 1), Windows.Forms.CheckBox).ForeColor = Color.Black
                MatrixAdvancedMakeRouteLine(advMatrixInputsRb.Item(4 + intPos - 1), _
                                            advMatrixOutputsChk.Item(4 + intPos - 1), _
                                            advMatrixLines.Item(4 + intPos - 1))
            Next

            lastModelInputsCount = modelInputsCount
            ' The default source is the first physical input, or the first CobraNet input
            ' (rbMatrixAdvIn5) when the model has no physical inputs.
            If modelInputsCount > 0 Then
                rbMatrixAdvIn1.Checked = True
            Else
                rbMatrixAdvIn5.Checked = True
            End If
        End If

        Dim outPos As Integer, inPos As Integer
        ' Each of the 16 entries of ucCM2_Salida selects the source for one output slot. Slots 0-7
        ' draw on matrix positions 0-7 and slots 8-15 on positions 4-11, so slot 10 goes to
        ' position 6.
        Dim cobranet As ZES22.sZES22_COBRANET = zes.Info.Cobranet

        For intPos = 0 To 15
            ' A slot below 8 whose number is at or above the model's output count has its line
            ' hidden and takes no source lookup.
            If intPos < 8 And intPos >= modelOutputsCount Then
                advMatrixLines(intPos).Visible = False
                Continue For
            ElseIf intPos < 8 Then
                outPos = intPos
            Else
                outPos = intPos - 8 + 4
            End If

            ' 0 or a value above 16 means no source (-1). Values 1-8 give button index value-1,
            ' and values 9-16 give value-5, so 9 maps to button 4 and 16 to button 11.
            If cobranet.ucCM2_Salida(intPos) = 0 Or cobranet.ucCM2_Salida(intPos) > 16 Then
                inPos = -1
            ElseIf cobranet.ucCM2_Salida(intPos) <= 8 Then
                inPos = cobranet.ucCM2_Salida(intPos) - 1
            Else
                inPos = cobranet.ucCM2_Salida(intPos) - 8 + 4 - 1
            End If

            ' Passing Nothing as the radio button makes MatrixAdvancedMakeRouteLine hide the line.
            ' This happens when there is no source or the source is a physical input that the
            ' model does not have.
            If inPos < 0 Or (inPos < 4 And inPos >= modelInputsCount) Then
                MatrixAdvancedMakeRouteLine(Nothing, _
                                            advMatrixOutputsChk.Item(outPos), _
                                            advMatrixLines.Item(outPos))
            Else
                MatrixAdvancedMakeRouteLine(advMatrixInputsRb.Item(inPos), _
                                        advMatrixOutputsChk.Item(outPos), _
                                        advMatrixLines.Item(outPos))
            End If
        Next

        UpdateAdvancedMatrixSelectedSource()
    End Sub

    Private Sub AddMessageText(ByVal text As String)
        ' The hh specifier gives a 12-hour clock with no AM/PM marker, and dd/MM/yy puts the day
        ' first.
        Dim publicText As String = DateTime.Now.ToString("dd/MM/yy - hh:mm:ss - ")
        lstIncidencias.Items.Insert(lstIncidencias.Items.Count, publicText & text)
        ' Scrolls the list so the entry just appended at the end stays visible.
        lstIncidencias.TopIndex = lstIncidencias.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Receive slots are rows 0-7 and transmit slots rows 0-3, each with eight submap cells. A zero
    ''' newBundle or newChannel unassigns channel ch; otherwise a 1-based slot is chosen and ch
    ''' moves into cell (slot, newChannel). If no slot can be found, nothing is written.
    ''' </summary>
    Private Sub MakeCobranetMapping(ByVal input As Boolean, ByVal ch As Byte, ByVal newBundle As UInt16, ByVal newChannel As Byte)
        ' pos is 1-based; 0 means no slot. The two clearing branches never set it, so the final
        ' write block is skipped for them.
        Dim pos As Byte = &H0
        Dim pos2, pos3 As Integer
        Dim flag As Boolean
        If (newBundle = 0 Or newChannel = 0) And input = True Then
            For pos2 = 0 To 7
                flag = False

                For pos3 = 0 To 7
                    If zes.Info.Cobranet.ucCM2_RxSubMap(pos2, pos3) = ch Then
                        zes.foSetSubMapCobraNet(pos2 + 1, pos3 + 1, &H0, input)
                    ElseIf zes.Info.Cobranet.ucCM2_RxSubMap(pos2, pos3) > 0 And zes.Info.Cobranet.ucCM2_RxSubMap(pos2, pos3) <= 8 Then
                        flag = True
                    End If
                Next

                If flag = False And zes.Info.Cobranet.usCM2_RxBundle(pos2) > 0 Then
                    zes.foSetBundleCobraNet(pos2 + 1, &H0, input)
                End If
            Next

        ElseIf (newBundle = 0 Or newChannel = 0) And input = False Then
            For pos2 = 0 To 3
                flag = False

                For pos3 = 0 To 7
                    If zes.Info.Cobranet.ucCM2_TxSubMap(pos2, pos3) = ch Then
                        zes.foSetSubMapCobraNet(pos2 + 1, pos3 + 1, &H0, input)
                    ElseIf zes.Info.Cobranet.ucCM2_TxSubMap(pos2, pos3) > 0 And zes.Info.Cobranet.ucCM2_TxSubMap(pos2, pos3) <= 8 Then
                        flag = True
                    End If
                Next

                If flag = False And zes.Info.Cobranet.usCM2_TxBundle(pos2) > 0 Then
                    zes.foSetBundleCobraNet(pos2 + 1, &H0, input)
                End If
            Next

        ElseIf input = True Then
            For pos2 = 0 To 7
                ' Slot choice follows a fixed priority: a slot already on newBundle, then a slot
                ' whose bundle is 0, then a slot with an all-zero submap. For example, RxBundle =
                ' {100, 0, …} with newBundle 200 gives pos = 2.
                If zes.Info.Cobranet.usCM2_RxBundle(pos2) = newBundle Then
                    pos = pos2 + 1
                    Exit For
                End If
            Next

            If pos = 0 Then
                For pos2 = 0 To 7
                    If zes.Info.Cobranet.usCM2_RxBundle(pos2) = 0 Then
                        pos = pos2 + 1
                        Exit For
                    End If
                Next
            End If

            If pos = 0 Then
                For pos2 = 0 To 7
                    flag = False

                    For pos3 = 0 To 7
                        If zes.Info.Cobranet.ucCM2_RxSubMap(pos2, pos3) <> &H0 Then
                            flag = True
                            Exit For
                        End If
                    Next

                    If flag = False Then
                        pos = pos2 + 1
                        Exit For
                    End If
                Next
            End If

            If pos > 0 Then
                For pos2 = 0 To 7
                    For pos3 = 0 To 7
                        ' Skips the target cell so that ch stays only in cell (pos, newChannel)
                        ' and is removed from every other cell.
                        If pos2 + 1 = pos And pos3 + 1 = newChannel Then
                            Continue For
                        End If

                        If zes.Info.Cobranet.ucCM2_RxSubMap(pos2, pos3) = ch Then
                            zes.foSetSubMapCobraNet(pos2 + 1, pos3 + 1, &H0, input)
                        End If
                    Next
                Next
            End If

        ElseIf input = False Then
            For pos2 = 0 To 3
                ' Same three-step slot choice as the receive branch, limited to the four transmit
                ' rows.
                If zes.Info.Cobranet.usCM2_TxBundle(pos2) = newBundle Then
                    pos = pos2 + 1
                    Exit For
                End If
            Next

            If pos = 0 Then
                For pos2 = 0 To 3
                    If zes.Info.Cobranet.usCM2_TxBundle(pos2) = 0 Then
                        pos = pos2 + 1
                        Exit For
                    End If
                Next
            End If

            If pos = 0 Then
                For pos2 = 0 To 3
                    flag = False

                    For pos3 = 0 To 7
                        If zes.Info.Cobranet.ucCM2_TxSubMap(pos2, pos3) <> &H0 Then
                            flag = True
                            Exit For
                        End If
                    Next

                    If flag = False Then
                        pos = pos2 + 1
                        Exit For
                    End If
                Next
            End If

            If pos > 0 Then
                For pos2 = 0 To 3
                    For pos3 = 0 To 7
                        If pos2 + 1 = pos And pos3 + 1 = newChannel Then
                            Continue For
                        End If

                        If zes.Info.Cobranet.ucCM2_TxSubMap(pos2, pos3) = ch Then
                            zes.foSetSubMapCobraNet(pos2 + 1, pos3 + 1, &H0, input)
                        End If
                    Next
                Next
            End If
        End If

        ' The bundle is written before the channel is placed in the chosen slot.
        If pos > 0 Then
            zes.foSetBundleCobraNet(pos, newBundle, input)
            zes.foSetSubMapCobraNet(pos, newChannel, ch, input)
        End If
    End Sub

    Private Sub UninstallCobranetExtraForm()
        ' Exceptions from Close or Dispose are swallowed. The field is cleared and the placeholder
        ' label shown in every case.
        If cobranetExtraForm IsNot Nothing Then
            Try
                cobranetExtraForm.Close()
                cobranetExtraForm.Dispose()
            Catch ex As Exception

            End Try
        End If

        Me.cobranetExtraForm = Nothing
        LabelNoDisponible.Visible = True
    End Sub

    Private Sub InstallCobranetExtraForm()
        ' Removing any previous instance first means at most one embedded form lives in the tab.
        UninstallCobranetExtraForm()

        If zes.Sinc_Connect = True Then
            ' Dots are stripped, so "1.02" becomes "102". Firmware 100-103 leaves the placeholder
            ' label visible and embeds nothing.
            Dim version As String = zes.Info.Data.Version.Trim.Replace(".", "")

            If version <> "100" And version <> "101" And version <> "102" And version <> "103" Then
                LabelNoDisponible.Visible = False
                cobranetExtraForm = New formCobranetExtraConfig(zes)

                ' A Form can only be parented into another control once TopLevel is False.
                ' WinForms raises an exception otherwise.
                cobranetExtraForm.TopLevel = False
                cobranetExtraForm.Dock = DockStyle.Fill
                cobranetExtraForm.Parent = TabPageCobranet
                cobranetExtraForm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                cobranetExtraForm.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The line runs from the radio button's right edge at its vertical centre to 2 px left of the
    ''' checkbox, also at its centre. A button at (10,40) sized 20×16 gives X1 = 30 and Y1 = 48.
    ''' </summary>
    Private Sub MatrixAdvancedMakeRouteLine(ByRef rb As RadioButton, ByRef chk As CheckBox, ByRef line As LineShape)
        If line Is Nothing Then
            Exit Sub
        End If

        ' When either end is missing, the line is hidden and its old coordinates are left as they
        ' were.
        If rb Is Nothing Or chk Is Nothing Then
            line.Visible = False
            Exit Sub
        End If
        line.Visible = True
        line.X1 = rb.Location.X + rb.Size.Width
        line.Y1 = rb.Location.Y + (rb.Size.Height / 2)
        line.X2 = chk.Location.X - 2
        line.Y2 = chk.Location.Y + (chk.Size.Height / 2)
        ' Ends less than 4 px apart vertically are snapped level. Only Y2 changes, so Y1 still
        ' matches the source centre.
        If Math.Abs(line.Y2 - line.Y1) < 4 Then
            line.Y2 = line.Y1
        End If
    End Sub

    Private Sub UpdateAdvancedMatrixSelectedSource()
        ' Automatico is forced to True while Checked values are set and is restored on both exit
        ' paths.
        Dim previo As Boolean = Automatico
        Automatico = True

        Dim selectedSource As RadioButton = Nothing

        For pos1 As Integer = 0 To advMatrixInputsRb.Count - 1
            If advMatrixInputsRb(pos1).Checked Then
                selectedSource = advMatrixInputsRb(pos1)
                Exit For
            End If
        Next

        If selectedSource Is Nothing Then
            Automatico = previo
            Exit Sub
        End If

        ' Line i pairs with output checkbox i. An output is checked only when its line starts at
        ' the selected source and is visible. Every other line is drawn dim grey with its checkbox
        ' cleared.
        For pos2 As Integer = 0 To advMatrixLines.Count - 1
            ' A line belongs to the selected source when its start Y equals that button's vertical
            ' centre, rounded as MatrixAdvancedMakeRouteLine stores it in the integer Y1.
            If CType(advMatrixLines(pos2), LineShape).Y1 = CInt(selectedSource.Location.Y + (selectedSource.Height / 2)) Then
                CType(advMatrixLines(pos2), LineShape).BorderColor = Color.Navy

                If CType(advMatrixLines(pos2), LineShape).Visible Then
                    CType(advMatrixLines(pos2), LineShape).BringToFront()
                End If
                advMatrixOutputsChk(pos2).Checked = CType(advMatrixLines(pos2), LineShape).Visible
            Else
                CType(advMatrixLines(pos2), LineShape).BorderColor = Color.DimGray
                advMatrixOutputsChk(pos2).Checked = False
            End If
        Next
        Automatico = previo
    End Sub

    Private Sub UpdateActiveSlots()
        ' The Static list is built on the first call and reused on later calls. A slot shows
        ' orange-red while its transmit bundle is nonzero.
        Static slots As New ArrayList(New Windows.Forms.RadioButton() {rbOutputSlot1, rbOutputSlot2, rbOutputSlot3, rbOutputSlot4})
        For pos As Integer = 0 To 3
            If zes.Info.Cobranet.usCM2_TxBundle(pos) > 0 Then
                slots(pos).ForeColor = Color.OrangeRed
            Else
                slots(pos).ForeColor = Color.Black
            End If
        Next
    End Sub

    Private Sub SetCobranetInputConfiguration(ByVal cnInputId As Byte, ByVal bundle As UInt16, ByVal ch As Byte)
        ' Any runtime error jumps to theEnd so the refresh timer is restarted. The range check
        ' below exits before the timer is stopped, so that path leaves the timer untouched.
        On Error GoTo theEnd
        If cnInputId < 1 Or cnInputId > 8 Then
            Exit Sub
        End If

        tmrRefresco.Stop()

        'Restore invalid cobranet channels
        For row As Byte = 1 To 8
            For column As Byte = 1 To 8
                If zes.Info.Cobranet.ucCM2_RxSubMap(row - 1, column - 1) = cnInputId Then
                    zes.foSetSubMapCobraNet(row, column, &H0, True)
                    Thread.Sleep(5)
                ElseIf row = cnInputId And zes.Info.Cobranet.ucCM2_RxSubMap(row - 1, column - 1) > 0 Then
                    zes.foSetSubMapCobraNet(row, column, &H0, True)
                    Thread.Sleep(5)
                End If
            Next
        Next

        ' The receive row number equals the input id, so input 3 always uses row 3. A ch outside
        ' 1-8 leaves the row with its bundle set but no channel placed.
        Dim rxRow As Byte = cnInputId
        zes.foSetBundleCobraNet(rxRow, bundle, True)
        If ch >= 1 And ch <= 8 Then
            zes.foSetSubMapCobraNet(rxRow, ch, cnInputId, True)
        End If

theEnd:
        tmrRefresco.Start()
    End Sub

    Private Sub SetFormItemsEnable(ByVal enable As Boolean)
        ' Each tab page is toggled as a whole, along with the info group, the action panel and
        ' both CobraNet grids.
        For Each ctrl In TabControl1.TabPages
            ctrl.Enabled = enable
        Next
        GroupBoxInfo.Enabled = enable
        panelAcciones.Enabled = enable

        dgCobranetAdvInputs.Enabled = enable
        dgCobranetAdvOutputs.Enabled = enable

        If enable Then
            Me.rbEntrada1.FlatAppearance.CheckedBackColor = Color.OldLace
            Me.rbEntrada2.FlatAppearance.CheckedBackColor = Color.OldLace
            Me.rbEntrada3.FlatAppearance.CheckedBackColor = Color.OldLace
            Me.rbEntrada4.FlatAppearance.CheckedBackColor = Color.OldLace
            Me.rbSalida1.FlatAppearance.CheckedBackColor = Color.OldLace
            Me.rbSalida2.FlatAppearance.CheckedBackColor = Color.OldLace
            Me.rbSalida3.FlatAppearance.CheckedBackColor = Color.OldLace
            Me.rbSalida4.FlatAppearance.CheckedBackColor = Color.OldLace

            rbOutputSlot1.FlatAppearance.CheckedBackColor = Color.OldLace
            rbOutputSlot2.FlatAppearance.CheckedBackColor = Color.OldLace
            rbOutputSlot3.FlatAppearance.CheckedBackColor = Color.OldLace
            rbOutputSlot4.FlatAppearance.CheckedBackColor = Color.OldLace

            dgCobranetAdvInputs.RowsDefaultCellStyle.BackColor = Color.White
            dgCobranetAdvInputs.RowsDefaultCellStyle.ForeColor = Color.Black
            dgCobranetAdvInputs.ColumnHeadersDefaultCellStyle.ForeColor = Color.Black

            dgCobranetAdvOutputs.RowsDefaultCellStyle.BackColor = Color.White
            dgCobranetAdvOutputs.RowsDefaultCellStyle.ForeColor = Color.Black
            dgCobranetAdvOutputs.ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
        Else
            ' Disabling turns every route line Gainsboro. Enabling does not restore line colours;
            ' UpdateAdvancedMatrixSelectedSource recolours the advanced lines when it next runs.
            For Each pointer In lineasSimpleMode
                With CType(pointer, LineShape)
                    .BorderColor = Color.Gainsboro
                End With
            Next

            For Each pointer2 In advMatrixLines
                With CType(pointer2, LineShape)
                    .BorderColor = Color.Gainsboro
                End With
            Next

            Me.rbEntrada1.FlatAppearance.CheckedBackColor = Color.Gainsboro
            Me.rbEntrada2.FlatAppearance.CheckedBackColor = Color.Gainsboro
            Me.rbEntrada3.FlatAppearance.CheckedBackColor = Color.Gainsboro
            Me.rbEntrada4.FlatAppearance.CheckedBackColor = Color.Gainsboro
            Me.rbSalida1.FlatAppearance.CheckedBackColor = Color.Gainsboro
            Me.rbSalida2.FlatAppearance.CheckedBackColor = Color.Gainsboro
            Me.rbSalida3.FlatAppearance.CheckedBackColor = Color.Gainsboro
            Me.rbSalida4.FlatAppearance.CheckedBackColor = Color.Gainsboro

            rbOutputSlot1.FlatAppearance.CheckedBackColor = Color.Gainsboro
            rbOutputSlot2.FlatAppearance.CheckedBackColor = Color.Gainsboro
            rbOutputSlot3.FlatAppearance.CheckedBackColor = Color.Gainsboro
            rbOutputSlot4.FlatAppearance.CheckedBackColor = Color.Gainsboro

            dgCobranetAdvInputs.ClearSelection()
            dgCobranetAdvOutputs.ClearSelection()

            ' Disabled grid rows take the header background colour and grey text, with the
            ' selection cleared first.
            dgCobranetAdvInputs.RowsDefaultCellStyle.BackColor = dgCobranetAdvInputs.ColumnHeadersDefaultCellStyle.BackColor
            dgCobranetAdvInputs.RowsDefaultCellStyle.ForeColor = Color.DimGray
            dgCobranetAdvInputs.ColumnHeadersDefaultCellStyle.ForeColor = Color.DimGray

            dgCobranetAdvOutputs.RowsDefaultCellStyle.BackColor = dgCobranetAdvOutputs.ColumnHeadersDefaultCellStyle.BackColor
            dgCobranetAdvOutputs.RowsDefaultCellStyle.ForeColor = Color.DimGray
            dgCobranetAdvOutputs.ColumnHeadersDefaultCellStyle.ForeColor = Color.DimGray
        End If
    End Sub

    ''' <summary>
    ''' value is left unchanged whenever False is returned. Null or empty arguments, a missing file,
    ''' a missing key and any I/O exception all return False.
    ''' </summary>
    Public Shared Function IniFileGetKey(ByVal iniFileName As String, ByVal section As String, ByVal key As String, ByRef value As String) As Boolean
        If iniFileName Is Nothing Then Return False
        If section Is Nothing Then Return False
        If key Is Nothing Then Return False
        If iniFileName.Length <= 0 Then Return False
        If section.Length <= 0 Then Return False
        If key.Length <= 0 Then Return False

        Try
            If IO.File.Exists(iniFileName) = False Then Return False

            Dim lines As String() = IO.File.ReadAllLines(iniFileName)
            Dim found As Integer = IniFileFindKey(lines, section, key, Nothing)
            If found < 0 Then Return False

            ' IniFileFindKey only returns lines with exactly one '=', so element 1 is the whole
            ' value. Surrounding spaces and double quotes are trimmed: Port = "COM3" yields COM3.
            value = lines(found).Split("=")(1).Trim(" "c, Chr(34))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The index of the line that holds key in section, or -1; sectionEnd is the index just after the
    ''' section's last line, or -1 when the section is missing.
    ''' </summary>
    Private Shared Function IniFileFindKey(ByVal lines As IList(Of String), ByVal section As String, ByVal key As String, ByRef sectionEnd As Integer) As Integer
        Dim currentSection As String = String.Empty
        Dim splited As String() = Nothing
        Dim sinEspacios As String
        sectionEnd = -1

        ' Until the first section header, addRegister lets keys match for any section name.
        Dim addRegister As Boolean = True
        For i As Integer = 0 To lines.Count - 1
            sinEspacios = lines(i).Trim
            If sinEspacios.Length <= 0 Then Continue For

            ' Blank lines and lines starting with # or ; are skipped and never move sectionEnd. A
            ' section's trailing comments therefore stay after any key inserted into it.
            If sinEspacios(0) = "#" Or sinEspacios(0) = ";" Then 'Es un comentario
                Continue For
            ElseIf sinEspacios(0) = "[" And sinEspacios(sinEspacios.Length - 1) = "]" Then 'Una nueva seccion
                currentSection = sinEspacios.Replace("[", "").Replace("]", "")
                addRegister = False
                ' Setting sectionEnd at the header means a section with no keys yet gets new keys
                ' right after its header line.
                If currentSection = section Then sectionEnd = i + 1
            ElseIf currentSection = section Or addRegister Then
                If currentSection = section Then sectionEnd = i + 1
                If lines(i).Contains("=") = False Then Continue For

                splited = lines(i).Split("=")
                If splited.Length <> 2 Then Continue For

                ' The key is matched by substring on the text before '='. Key "Port" therefore
                ' also matches "ComPort=3", and the first such line wins.
                If splited(0).Contains(key) = False Then Continue For

                'Ha llegado a la solucion
                Return i
            End If
        Next

        Return -1
    End Function

    ''' <summary>
    ''' Writes value under key in section, finding the key by the same rules as IniFileGetKey. A found
    ''' line takes the new value; else the key is added at the end of its section, and the section or
    ''' the file is created when missing. Every other line is kept.
    ''' </summary>
    Public Shared Function IniFileSetKey(ByVal iniFileName As String, ByVal section As String, ByVal key As String, ByVal value As String) As Boolean
        ' String.IsNullOrEmpty is evaluated for all three arguments even with Or, which is
        ' harmless because it accepts Nothing.
        If String.IsNullOrEmpty(iniFileName) Or String.IsNullOrEmpty(section) Or String.IsNullOrEmpty(key) Then Return False

        Try
            Dim lines As New List(Of String)
            If IO.File.Exists(iniFileName) Then lines.AddRange(IO.File.ReadAllLines(iniFileName))
            Dim sectionEnd As Integer
            Dim found As Integer = IniFileFindKey(lines, section, key, sectionEnd)
            If found >= 0 Then
                ' The text before '=' is kept as written, spacing included, and only the value is
                ' replaced.
                lines(found) = lines(found).Split("=")(0) & "=" & value
            Else
                If sectionEnd < 0 Then
                    ' A missing section is appended at the end of the file, so the new key goes on
                    ' the line right after its header.
                    lines.Add("[" & section & "]")
                    sectionEnd = lines.Count
                End If
                lines.Insert(sectionEnd, key & "=" & value)
            End If
            ' The whole file is rewritten from the in-memory lines, which also creates it if it
            ' did not exist.
            IO.File.WriteAllLines(iniFileName, lines)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
