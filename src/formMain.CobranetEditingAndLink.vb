' Turns user edits of CobraNet routing on the main form into device commands and keeps a
' link-status indicator current. Edits come from the advanced output grid, the advanced matrix
' check boxes and radio buttons, and the simple-matrix bundle and channel text boxes. Each becomes
' a call on zes (foSetSubMapCobraNet, foSetBundleCobraNet, foSetOutput), often after reading the
' cached device state in zes.Info.Cobranet. Most handlers do nothing while Automatico is set or
' before sistemaIniciado. Text-box edits work in two steps: TextChanged raises an edited flag, and
' Enter, Validated or Leave consumes it, so each edit is sent once.
Imports System.Threading.Thread
Partial Public Class formMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Applies a grid edit to the currently selected output slot. The submap column writes one
    ''' channel's submap, and the bundle column assigns a bundle to the slot after warning about
    ''' other slots that already use it.
    ''' </summary>
    Private Sub dgCobranetAdvOutputs_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCobranetAdvOutputs.CellValueChanged
        ' Any runtime error jumps to Fin, so the refresh timer stopped below is still restarted.
        On Error GoTo Fin

        ' Automatico is set while cell values are written programmatically; leaving here keeps
        ' those writes from being sent back to the device.
        If Automatico Then Exit Sub

        Dim slots(-1) As Byte
        Dim newBundle As UInt16
        Dim newSubmap As Byte
        Dim strSubmap, caption, message As String
        caption = String.Empty
        message = String.Empty
        strSubmap = dgCobranetAdvOutputs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        ' A cleared cell yields Nothing; treating it as strNoneText makes it become submap 0 in
        ' the replacements below.
        If strSubmap Is Nothing Then strSubmap = strNoneText
        ' The refresh timer stays stopped while commands are sent. Every later exit, including
        ' Cancel and errors, passes through Fin, which restarts it.
        Me.tmrRefresco.Stop()
        If e.ColumnIndex = Me.colCobranetOutputSubmap.Index Then 'the colCobranetOutputSubmap column
            strSubmap = strSubmap.Replace(Me.strCNOut, "")
            strSubmap = strSubmap.Replace(Me.strNoneText, "0")
            If Byte.TryParse(strSubmap, newSubmap) Then
                ' Submap 0 means none, so 0 to 8 are accepted; larger or non-numeric text is
                ' ignored without feedback.
                If newSubmap <= 8 Then
                    ' Rows are zero-based and channels one-based, so an edit in row 0 writes
                    ' channel 1 of the selected slot.
                    zes.foSetSubMapCobraNet(selectedOutputSlot, e.RowIndex + 1, newSubmap, False)
                End If
            End If
        ElseIf e.ColumnIndex = Me.colCobranetOutputBundle.Index Then 'the bundle column
            If UInt16.TryParse(CStr(dgCobranetAdvOutputs.Rows(e.RowIndex).Cells(e.ColumnIndex).Value), newBundle) Then
                ' Bundle 0 skips the conflict search, so it is sent straight to the slot with no
                ' warning.
                If newBundle > 0 Then
                    For i As Integer = 1 To 4
                        If Not i = Me.selectedOutputSlot Then
                            ' Slots are numbered 1 to 4 but the cached bundle array is zero-based,
                            ' hence i - 1.
                            If zes.Info.Cobranet.usCM2_TxBundle(i - 1) = newBundle Then
                                ' Grows the array by one and stores the slot at the new end, e.g.
                                ' an empty array becomes {i}, then {i, j}.
                                ReDim Preserve slots(slots.Length)
                                slots(slots.Length - 1) = i
                            End If
                        End If
                    Next
                End If
                ' The warning text is built in Spanish when currLang is "es-ES" and in English
                ' otherwise.
                If slots.Length > 0 Then
                    If Me.currLang = "es-ES" Then
                        caption = "Advertencia"
                        If slots.Length = 1 Then
                            message = "El bundle " + newBundle.ToString() + " ya está en uso en el slot " + slots(0).ToString()
                        Else
                            message = "El bundle " + newBundle.ToString() + " ya está en uso en los slots "
                            For i As Integer = 0 To slots.Length - 1
                                message += slots(i).ToString()
                                ' Separators give a natural list: for slots {1, 2, 4}, i = 0
                                ' appends ", ", i = 1 appends the final conjunction, and i = 2
                                ' appends nothing, giving "1, 2 and 4".
                                If i < slots.Length - 2 Then
                                    message += ", "
                                ElseIf i < slots.Length - 1 Then
                                    message += " y "
                                End If
                            Next
                        End If
                        message += "."
                        message += vbCrLf & "Si sigue adelante esta configuración será eliminada."
                        message += vbCrLf
                        message += vbCrLf & "¿Desea continuar de todas formas?"
                    Else
                        caption = "Warning"
                        If slots.Length = 1 Then
                            message = "Bundle " + newBundle.ToString() + " is already in use on slot " + slots(0).ToString()
                        Else
                            message = "Bundle " + newBundle.ToString() + " is already in use on slots "
                            For i As Integer = 0 To slots.Length - 1
                                message += slots(i).ToString()
                                If i < slots.Length - 2 Then
                                    message += ", "
                                ElseIf i < slots.Length - 1 Then
                                    message += " and "
                                End If
                            Next
                        End If
                        message += "."
                        message += vbCrLf & "If you go on this configuration will be overwritten."
                        message += vbCrLf
                        message += vbCrLf & "Continue anyway?"
                    End If
                    ' Cancel jumps straight to Fin, so no slot is changed.
                    If MessageBox.Show(message, caption, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then
                        GoTo Fin
                    End If
                    ' Each conflicting slot has its bundle reset to 0 before the new one is
                    ' assigned, so the bundle ends up on the selected slot only; a 10 ms pause
                    ' separates commands.
                    For Each slot In slots
                        zes.foSetBundleCobraNet(slot, 0, False)
                        Sleep(10)
                    Next
                End If
                zes.foSetBundleCobraNet(selectedOutputSlot, newBundle, False)
            End If
        End If
Fin:
        Me.tmrRefresco.Start()
    End Sub

    ''' <summary>
    ''' Routes the selected advanced-matrix input to the output whose check box changed, or
    ''' disconnects that output when the box is cleared.
    ''' </summary>
    Private Sub cbMatrixAdvOut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMatrixAdvOut1.CheckedChanged, cbMatrixAdvOut10.CheckedChanged, cbMatrixAdvOut11.CheckedChanged, cbMatrixAdvOut12.CheckedChanged, cbMatrixAdvOut2.CheckedChanged, cbMatrixAdvOut3.CheckedChanged, cbMatrixAdvOut4.CheckedChanged, cbMatrixAdvOut5.CheckedChanged, cbMatrixAdvOut6.CheckedChanged, cbMatrixAdvOut7.CheckedChanged, cbMatrixAdvOut8.CheckedChanged, cbMatrixAdvOut9.CheckedChanged
        If Automatico Or Not Me.sistemaIniciado Then Exit Sub
        If zes Is Nothing Then Exit Sub
        ' Commands are sent only while the device is connected.
        If Not zes.Sinc_Connect Then Exit Sub
        Dim inIndex As Integer = -1
        Dim outIndex As Integer = -1

        ' The first checked radio button is the source; with none checked inIndex stays -1 and
        ' nothing is sent.
        For i As Integer = 0 To Me.advMatrixInputsRb.Count - 1
            If Me.advMatrixInputsRb(i).Checked Then
                inIndex = i
                Exit For
            End If
        Next
        ' The loop does not stop at a match, so the last list entry equal to sender would win if
        ' one appeared twice.
        For i As Integer = 0 To advMatrixOutputsChk.Count - 1
            If sender.Equals(Me.advMatrixOutputsChk(i)) Then
                outIndex = i
            End If
        Next
        If outIndex < 0 Or inIndex < 0 Then Exit Sub

        ' Indices 0 to 3 become device numbers 1 to 4; higher indices skip the next four numbers,
        ' e.g. index 4 gives 4 - 4 + 8 + 1 = 9.
        If inIndex < 4 Then
            inIndex += 1
        Else
            inIndex = inIndex - 4 + 8 + 1 'salteo las cuatro entradas de cobranet
        End If


        If outIndex < 4 Then
            outIndex += 1
        Else
            outIndex = outIndex - 4 + 8 + 1 'salteo las cuatro salidas de cobranet
        End If


        Me.tmrRefresco.Stop()

        ' sender is typed Object, so Checked is resolved late-bound at run time; unchecking sends
        ' input 0 to the output.
        If Not sender.Checked Then
            zes.foSetOutput(outIndex, 0)
        Else
            zes.foSetOutput(outIndex, inIndex)
        End If
        Me.tmrRefresco.Start()
    End Sub
    ''' <summary>
    ''' Both the radio button losing the check and the one gaining it raise this event, so the
    ''' refresh runs twice per selection change.
    ''' </summary>
    Private Sub rbMatrixAdvIn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMatrixAdvIn1.CheckedChanged, rbMatrixAdvIn2.CheckedChanged, rbMatrixAdvIn3.CheckedChanged, rbMatrixAdvIn4.CheckedChanged, rbMatrixAdvIn5.CheckedChanged, rbMatrixAdvIn6.CheckedChanged, rbMatrixAdvIn7.CheckedChanged, rbMatrixAdvIn8.CheckedChanged, rbMatrixAdvIn9.CheckedChanged, rbMatrixAdvIn10.CheckedChanged, rbMatrixAdvIn11.CheckedChanged, rbMatrixAdvIn12.CheckedChanged
        If Not Me.sistemaIniciado Then Exit Sub

        Me.UpdateAdvancedMatrixSelectedSource()
    End Sub
    Private Sub rbOutputSlot_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbOutputSlot1.CheckedChanged, rbOutputSlot2.CheckedChanged, rbOutputSlot3.CheckedChanged, rbOutputSlot4.CheckedChanged
        Dim rb As RadioButton = sender
        ' Ignoring the button that was unchecked keeps selectedOutputSlot from being reset to the
        ' old slot.
        If Not rb.Checked Then Exit Sub
        Dim slot As Byte
        ' The slot number is read from the button's caption; a non-numeric caption leaves the
        ' selection unchanged.
        If Byte.TryParse(rb.Text, slot) Then
            Me.selectedOutputSlot = slot
        End If
    End Sub
    ''' <summary>
    ''' Enter, Validated and Leave all route here; the edited flag makes sure only the first of them
    ''' after a change sends anything.
    ''' </summary>
    Private Sub txtSimpleCnIn_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSimpleCnInChannel1.KeyDown, txtSimpleCnInChannel2.KeyDown, txtSimpleCnInChannel3.KeyDown, txtSimpleCnInChannel4.KeyDown, txtSimpleCnInBundle1.KeyDown, txtSimpleCnInBundle2.KeyDown, txtSimpleCnInBundle3.KeyDown, txtSimpleCnInBundle4.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.ProcessSimpleMatrixCobranetInputEdition(sender)
        End If
    End Sub
    Private Sub txtSimpleCnIn_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSimpleCnInChannel1.Validated, txtSimpleCnInChannel2.Validated, txtSimpleCnInChannel3.Validated, txtSimpleCnInChannel4.Validated, txtSimpleCnInBundle1.Validated, txtSimpleCnInBundle2.Validated, txtSimpleCnInBundle3.Validated, txtSimpleCnInBundle4.Validated
        Me.ProcessSimpleMatrixCobranetInputEdition(sender)
    End Sub
    Private Sub txtSimpleCnIn_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSimpleCnInChannel1.Leave, txtSimpleCnInChannel2.Leave, txtSimpleCnInChannel3.Leave, txtSimpleCnInChannel4.Leave, txtSimpleCnInBundle1.Leave, txtSimpleCnInBundle2.Leave, txtSimpleCnInBundle3.Leave, txtSimpleCnInBundle4.Leave
        Me.ProcessSimpleMatrixCobranetInputEdition(sender)
    End Sub
    Private Sub txtSimpleCnIn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSimpleCnInChannel1.TextChanged, txtSimpleCnInChannel2.TextChanged, txtSimpleCnInChannel3.TextChanged, txtSimpleCnInChannel4.TextChanged, txtSimpleCnInBundle1.TextChanged, txtSimpleCnInBundle2.TextChanged, txtSimpleCnInBundle3.TextChanged, txtSimpleCnInBundle4.TextChanged
        If Automatico Or Not Me.sistemaIniciado Then Exit Sub
        ' Marks a pending user edit; programmatic text changes are excluded by the Automatico
        ' check.
        Me.simpleMatrixCobranetInputItemEdited = True
    End Sub
    Private Sub ProcessSimpleMatrixCobranetInputEdition(ByVal sender As Object)
        If Automatico Or Not Me.sistemaIniciado Then Exit Sub
        If Not Me.simpleMatrixCobranetInputItemEdited Then Exit Sub
        ' Cleared before any work so the Validated and Leave events that follow an Enter do
        ' nothing.
        Me.simpleMatrixCobranetInputItemEdited = False
        Dim bundle As UInt16
        Dim channel As Byte
        Dim subMap As Byte
        Dim index As Integer = -1
        subMap = 0

        ' The bundle and channel boxes of one row share an index, so either box identifies the
        ' row.
        For i As Integer = 0 To 3
            If sender.Equals(Me.txtSimpleCnInBundles(i)) Or sender.Equals(Me.txtSimpleCnInChannels(i)) Then
                index = i
                Exit For
            End If
        Next
        If index < 0 Then Exit Sub

        ' The submap number is the one-based row position less modelInputsCount.
        subMap = index + 1 - modelInputsCount
        If Not UInt16.TryParse(Me.txtSimpleCnInBundles(index).Text, bundle) Then
            bundle = 0
            Me.txtSimpleCnInBundles(index).Text = "0"
        End If
        If Not Byte.TryParse(Me.txtSimpleCnInChannels(index).Text, channel) Then
            channel = 0
            Me.txtSimpleCnInChannels(index).Text = "0"
        Else
            ' Channels outside 1 to 8 become 0; e.g. "9" parses but is reset to 0 and shown as
            ' "0".
            If channel < 1 Or channel > 8 Then
                channel = 0
                Me.txtSimpleCnInChannels(index).Text = "0"
            End If
        End If


        ' Typing 0 in either box clears both displayed values; the bundle and channel passed on
        ' are still those parsed above.
        If sender.Text = "0" Then
            Me.txtSimpleCnInBundles(index).Text = "0"
            Me.txtSimpleCnInChannels(index).Text = "0"
        End If

        Me.SetCobranetInputConfiguration(subMap, bundle, channel)
    End Sub
    Private Sub txtSimpleCnOut_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSimpleCnOutChannel1.KeyDown, txtSimpleCnOutChannel2.KeyDown, txtSimpleCnOutChannel3.KeyDown, txtSimpleCnOutChannel4.KeyDown, txtSimpleCnOutBundle1.KeyDown, txtSimpleCnOutBundle2.KeyDown, txtSimpleCnOutBundle3.KeyDown, txtSimpleCnOutBundle4.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.ProcessSimpleMatrixCobranetOutputEdition(sender)
        End If
    End Sub
    Private Sub txtSimpleCnOut_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSimpleCnOutChannel1.Validated, txtSimpleCnOutChannel2.Validated, txtSimpleCnOutChannel3.Validated, txtSimpleCnOutChannel4.Validated, txtSimpleCnOutBundle1.Validated, txtSimpleCnOutBundle2.Validated, txtSimpleCnOutBundle3.Validated, txtSimpleCnOutBundle4.Validated
        Me.ProcessSimpleMatrixCobranetOutputEdition(sender)
    End Sub
    Private Sub txtSimpleCnOut_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSimpleCnOutChannel1.Leave, txtSimpleCnOutChannel2.Leave, txtSimpleCnOutChannel3.Leave, txtSimpleCnOutBundle2.Leave, txtSimpleCnOutBundle3.Leave, txtSimpleCnOutBundle4.Leave, txtSimpleCnOutChannel4.Leave, txtSimpleCnOutBundle1.Leave
        Me.ProcessSimpleMatrixCobranetOutputEdition(sender)
    End Sub
    Private Sub txtSimpleCnOut_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSimpleCnOutChannel1.TextChanged, txtSimpleCnOutChannel2.TextChanged, txtSimpleCnOutChannel3.TextChanged, txtSimpleCnOutBundle2.TextChanged, txtSimpleCnOutBundle3.TextChanged, txtSimpleCnOutBundle4.TextChanged, txtSimpleCnOutChannel4.TextChanged, txtSimpleCnOutBundle1.TextChanged
        If Automatico Or Not Me.sistemaIniciado Then Exit Sub
        Me.simpleMatrixCobranetOutputItemEdited = True
    End Sub
    ''' <summary>
    ''' Reassigns one simple-matrix output submap. It removes the submap from every slot, then
    ''' places it on the slot that already carries the typed bundle, else on a free slot, else on
    ''' the slot numbered like the submap, and releases the unused free slots.
    ''' </summary>
    Private Sub ProcessSimpleMatrixCobranetOutputEdition(ByVal sender As Object)
        ' Errors jump to Fin, which only ends the method.
        On Error GoTo Fin

        Dim bundle As UInt16
        Dim channel As Byte
        Dim subMap As Byte
        Dim index As Integer = -1
        subMap = 0
        Dim slotWithBundle As Byte
        slotWithBundle = 0
        Dim freeSlots(-1) As Byte
        Dim oldSlot As Byte
        oldSlot = 0

        If Automatico Or Not Me.sistemaIniciado Then Exit Sub
        If Not Me.simpleMatrixCobranetOutputItemEdited Then Exit Sub

        simpleMatrixCobranetOutputItemEdited = False

        For i As Integer = 0 To 3
            If sender.Equals(Me.txtSimpleCnOutBundles(i)) Or sender.Equals(Me.txtSimpleCnOutChannels(i)) Then
                index = i
                Exit For
            End If
        Next
        If index < 0 Then Exit Sub

        ' Same row-to-submap rule as for inputs, offset by modelOutputsCount.
        subMap = index + 1 - modelOutputsCount
        If Not UInt16.TryParse(Me.txtSimpleCnOutBundles(index).Text, bundle) Then
            bundle = 0
            Me.txtSimpleCnOutBundles(index).Text = "0"
        End If
        If Not Byte.TryParse(Me.txtSimpleCnOutChannels(index).Text, channel) Then
            channel = 0
            Me.txtSimpleCnOutChannels(index).Text = "0"
        Else
            If channel < 1 Or channel > 8 Then
                channel = 0
                Me.txtSimpleCnOutChannels(index).Text = "0"
            End If
        End If

        If sender.Text = "0" Then
            Me.txtSimpleCnOutBundles(index).Text = "0"
            Me.txtSimpleCnOutChannels(index).Text = "0"
        End If


        For i As Byte = 1 To 4 'calculo el slot en el que está asignada esta subred
            For k As Byte = 1 To 8
                If zes.Info.Cobranet.ucCM2_TxSubMap(i - 1, k - 1) = subMap Then
                    oldSlot = i
                    Exit For
                End If
            Next
        Next

        'calculo los bundles libres
        For i As Byte = 1 To 4
            ' A slot counts as free when its bundle is 0, or when every one of its eight submap
            ' entries is 0 or this submap. For example, a slot whose channels hold {0, subMap, 0,
            ' ...} is free.
            If zes.Info.Cobranet.usCM2_TxBundle(i - 1) = 0 Then
                ReDim Preserve freeSlots(freeSlots.Length)
                freeSlots(freeSlots.Length - 1) = i
            Else
                Dim subMapFree As Boolean = True
                For k As Byte = 1 To 8
                    If zes.Info.Cobranet.ucCM2_TxSubMap(i - 1, k - 1) > 0 And Not zes.Info.Cobranet.ucCM2_TxSubMap(i - 1, k - 1) = subMap Then
                        subMapFree = False
                        Exit For
                    End If
                Next
                If subMapFree Then
                    ReDim Preserve freeSlots(freeSlots.Length)
                    freeSlots(freeSlots.Length - 1) = i
                End If
            End If

        Next

        ' Finds the first slot already transmitting the typed bundle, so the submap can join it
        ' instead of taking another slot.
        If bundle > 0 Then
            slotWithBundle = 0
            For i As Byte = 1 To 4
                If zes.Info.Cobranet.usCM2_TxBundle(i - 1) = bundle Then
                    slotWithBundle = i
                    Exit For
                End If
            Next
        End If

        'Desabilito todos los canales
        For slot As Byte = 1 To 4
            ' Every channel in every slot mapped to this submap is cleared, with a 50 ms pause
            ' after each command. As a result the submap exists in at most one place after the
            ' assignment.
            For k As Byte = 1 To 8
                If zes.Info.Cobranet.ucCM2_TxSubMap(slot - 1, k - 1) = subMap Then
                    zes.foSetSubMapCobraNet(slot, k, 0, False)
                    Sleep(50)
                End If
            Next
        Next

        'Comienza la asignación
        Dim targetSlot As Byte
        ' With bundle or channel 0 the submap stays cleared and no slot is chosen.
        If bundle = 0 Or channel = 0 Then
            targetSlot = 0
        Else
            If slotWithBundle > 0 Then
                targetSlot = slotWithBundle
            Else
                If freeSlots.Length > 0 Then
                    targetSlot = freeSlots(0)
                Else
                    ' With no matching and no free slot, the slot number equal to the submap is
                    ' used.
                    targetSlot = subMap
                End If
            End If
        End If

        If bundle > 0 And channel > 0 Then
            ' The bundle is set on the target slot first, then the typed channel of that slot is
            ' mapped to the submap.
            zes.foSetBundleCobraNet(targetSlot, bundle, False)
            zes.foSetSubMapCobraNet(targetSlot, channel, subMap, False)
        End If


        'libero los bundles libres que no se usaron
        For Each item In freeSlots
            ' Free slots not chosen have their bundle reset to 0, including slots whose only
            ' mapping was this submap and was just cleared.
            If Not item = targetSlot Then
                zes.foSetBundleCobraNet(item, 0, False)
                Sleep(50)
            End If
        Next

Fin:
    End Sub

    ''' <summary>
    ''' Polls connection state to enable the form's controls and the IP-change button, blink the
    ''' link label and log connect and disconnect transitions.
    ''' </summary>
    Private Sub tmrConectado_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrConectado.Tick
        ' Static keeps est across ticks, so the label alternates between PaleGreen and LimeGreen
        ' on each tick while connected.
        Static est As Boolean = False

        Try


            If zes Is Nothing Or changingModelRunning Then
                Me.SetFormItemsEnable(False)
            Else
                ' Controls are enabled only when bound, connected and no model change is running.
                Me.SetFormItemsEnable(bound And zes.Sinc_Connect)
            End If


            If zes Is Nothing Or changingModelRunning Then
                Me.btnChangeIp.Enabled = False
            ElseIf Not zes.Sinc_Connect Then
                Me.btnChangeIp.Enabled = False
            Else
                ' The version is trimmed and its dots removed; e.g. "1.0.2" becomes "102", which
                ' is one of the four values that disable the button.
                Dim reg As String = zes.Info.Data.Version.Trim.Replace(".", "")
                Me.btnChangeIp.Enabled = Not reg = "100" And Not reg = "101" And Not reg = "102" And Not reg = "103"
            End If

            If zes.Sinc_Connect And Not Me.changingModelRunning Then
                est = Not est
                If est Then
                    Me.lblLink.BackColor = Color.PaleGreen
                Else
                    Me.lblLink.BackColor = Color.LimeGreen
                End If
                ' Conectado holds the last reported state, so each message is logged only on a
                ' transition, not on every tick.
                If Not Me.Conectado Then
                    If Me.currLang = "es-ES" Then
                        Me.AddMessageText(Me.modelName + " Conectado")
                    Else
                        Me.AddMessageText(Me.modelName + " Connected")
                    End If
                    Me.Conectado = True
                End If
            Else
                Me.lblLink.BackColor = Color.Gray
                If Me.Conectado Then
                    If Me.currLang = "es-ES" Then
                        Me.AddMessageText(Me.modelName + " Desconectado")
                    Else
                        Me.AddMessageText(Me.modelName + " Disconnected")
                    End If
                    Me.Conectado = False
                End If
            End If
        Catch ex As Exception
            ' Any exception during the tick leaves the label DarkSeaGreen; enable states already
            ' set earlier in the tick are kept.
            Me.lblLink.BackColor = Color.DarkSeaGreen
        End Try

    End Sub


End Class
