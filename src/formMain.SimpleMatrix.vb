' Keeps the main form's simple-mode routing view in step with the device state held in
' zes.Info.Cobranet. ActualizaEtiquetasES lays out four input and four output slots. The first
' modelInputsCount or modelOutputsCount slots become physical labels and the rest become Cobranet
' panels, each framed by a rectangle shape. It then calls ActualizaFlechas and resets the advanced
' grids. ActualizaFlechas draws one line per output slot from the input routed to it, and
' ActualizaModoSencillo fills the Cobranet bundle and channel boxes from the receive and transmit
' sub-maps.
Imports System.IO.Ports
Imports System.Environment
Imports System.Net.Sockets
Imports Microsoft.VisualBasic.PowerPacks


Partial Public Class formMain
    Inherits System.Windows.Forms.Form

#Region "Variables privadas"

#End Region

#Region "Métodos privados"
    ''' <summary>
    ''' Draws one line per output slot, from the input row that feeds it to the output row, coloured
    ''' by whether that input's radio button is checked.
    ''' </summary>
    Private Sub ActualizaFlechas()
        ' Any failing statement, such as an out-of-range index into rbEntradas, is skipped and the
        ' next one runs.
        On Error Resume Next

        ' A Static local, so endpoint positions are computed only on the first call for this form
        ' instance; later calls only move Y1.
        Static primeraVez As Boolean = True
        Dim p() As Byte
        Dim i As Integer

        ReDim p(3)

        ' With no connection, all four lines are hidden and the routing is not read.
        If Not zes.Sinc_Connect Then
            For i = 0 To 3
                lineasSimpleMode.Item(i).Visible = False
            Next
            Exit Sub
        End If

        If primeraVez Then
            For i = 0 To 3
                lineasSimpleMode.Item(i).X1 = rbEntradas(i).Location.X + rbEntradas(i).Width + 1
                lineasSimpleMode.Item(i).Y1 = rbEntradas(i).Location.Y + 10
                lineasSimpleMode.Item(i).X2 = chkSalidas(i).Location.X - 3
                lineasSimpleMode.Item(i).Y2 = rbEntradas(i).Location.Y + 10
            Next
            primeraVez = False
        End If
        ' Physical outputs read their source from ucCM2_Salida(0..), while the remaining Cobranet
        ' slots read from index 8 onward. For example, with two physical outputs, slot 2 reads
        ' index 8.
        For i = 0 To 3
            If i < modelOutputsCount Then
                p(i) = zes.Info.Cobranet.ucCM2_Salida(i)
            Else
                p(i) = zes.Info.Cobranet.ucCM2_Salida(i - modelOutputsCount + 8)
            End If
        Next
        ' Source codes up to modelInputsCount are physical inputs, and codes from 9 onward are
        ' Cobranet inputs, remapped to the slot that follows the physical ones. For example, with
        ' two inputs and two outputs, code 9 becomes 9-8+2=3, which is the third row, and code 5
        ' becomes 0.
        For i = 0 To 3
            If p(i) > modelInputsCount Then
                If p(i) >= 9 And p(i) < 9 + modelOutputsCount Then
                    p(i) = p(i) - 8 + modelInputsCount
                Else
                    p(i) = 0
                End If
            End If
        Next
        ' Zero means no route and hides the line. Otherwise Y1 moves to the source row, so the
        ' line slants from that input to this output's row.
        For i = 0 To 3
            If p(i) = 0 Then
                lineasSimpleMode.Item(i).Visible = False
            Else
                lineasSimpleMode.Item(i).Visible = True
                lineasSimpleMode.Item(i).Y1 = rbEntradas(p(i) - 1).Location.Y + 10
                If rbEntradas(p(i) - 1).Checked Then
                    lineasSimpleMode.Item(i).BorderColor = Drawing.Color.DarkBlue
                Else
                    lineasSimpleMode.Item(i).BorderColor = Drawing.Color.DimGray
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Both the not-started check and any runtime error jump to salida, so Automatico is always
    ''' restored to its saved value.
    ''' </summary>
    Private Sub ActualizaEtiquetasES()
        On Error GoTo salida

        Dim previo As Boolean = Automatico

        If Not sistemaIniciado Then
            GoTo salida
        End If
        ' Automatico stays True while the controls below are changed.
        Automatico = True

        'Entradas físicas
        For i As Integer = 1 To modelInputsCount

            ' Physical slots use slot indices 0 to modelInputsCount-1. The matching rectangle sits
            ' one pixel up and left of the label and is one pixel larger.
            labelsPhyIn.Item(i - 1).Text = strPhysIn & i.ToString
            labelsPhyIn.Item(i - 1).ForeColor = Color.Navy
            labelsPhyIn.Item(i - 1).Visible = True
            panelsCobranetInputs.Item(i - 1).Visible = False
            CType(Me.RectangleShapes(i - 1), RectangleShape).Location = CType(labelsPhyIn.Item(i - 1).Location, Point) - New Point(1, 1)
            CType(Me.RectangleShapes(i - 1), RectangleShape).Size = CType(labelsPhyIn.Item(i - 1).Size, Size) + New Size(1, 1)
            CType(Me.RectangleShapes(i - 1), RectangleShape).Visible = True
            CType(Me.RectangleShapes(i - 1), RectangleShape).BringToFront()
        Next i
        'Entradas en Cobranet
        For i As Integer = 1 To (4 - modelInputsCount)

            ' Cobranet input numbering restarts at 1. With two physical inputs, slots 2 and 3 show
            ' strCNIn followed by 1 and 2.
            labelsPhyIn.Item(i + modelInputsCount - 1).Text = strCNIn & i.ToString
            labelsPhyIn.Item(i + modelInputsCount - 1).ForeColor = Color.Black
            labelsPhyIn.Item(i + modelInputsCount - 1).Visible = False

            labelsCobranetInputs.Item(i + modelInputsCount - 1).Text = strCNIn & i.ToString
            ' The Cobranet panel takes the hidden label's position, raised three pixels, and the
            ' frame follows the panel instead of the label.
            panelsCobranetInputs.Item(i + modelInputsCount - 1).Location = CType(labelsPhyIn.Item(i + modelInputsCount - 1).Location, Point) - New Point(0, 3)
            panelsCobranetInputs.Item(i + modelInputsCount - 1).Visible = True
            CType(Me.RectangleShapes(i + modelInputsCount - 1), RectangleShape).Location = CType(panelsCobranetInputs.Item(i + modelInputsCount - 1).Location, Point) - New Point(1, 1)
            CType(Me.RectangleShapes(i + modelInputsCount - 1), RectangleShape).Size = CType(panelsCobranetInputs.Item(i + modelInputsCount - 1).Size, Size) + New Size(1, 1)
            CType(Me.RectangleShapes(i + modelInputsCount - 1), RectangleShape).Visible = True
            CType(Me.RectangleShapes(i + modelInputsCount - 1), RectangleShape).BringToFront()
        Next i
        'Salidas físicas
        For i As Integer = 1 To modelOutputsCount

            labelsPhyOut.Item(i - 1).Text = strPhysOut & i.ToString
            labelsPhyOut.Item(i - 1).Visible = True
            panelsCobranetOutputs.Item(i - 1).Visible = False
            ' Output frames use RectangleShapes indices 4 to 7, after the four input frames.
            CType(Me.RectangleShapes(4 + i - 1), RectangleShape).Location = CType(labelsPhyOut.Item(i - 1).Location, Point) - New Point(1, 1)
            CType(Me.RectangleShapes(4 + i - 1), RectangleShape).Size = CType(labelsPhyOut.Item(i - 1).Size, Size) + New Size(1, 1)
            CType(Me.RectangleShapes(4 + i - 1), RectangleShape).Visible = True
            CType(Me.RectangleShapes(4 + i - 1), RectangleShape).BringToFront()
        Next i
        'Salidas en Cobranet
        For i As Integer = 1 To (4 - modelOutputsCount)

            ' Output slots past modelOutputsCount show a Cobranet panel in place of the physical
            ' label, using the same offsets as the inputs.
            labelsPhyOut.Item(i + modelOutputsCount - 1).Visible = False
            panelsCobranetOutputs.Item(i + modelOutputsCount - 1).Visible = True
            panelsCobranetOutputs.Item(i + modelOutputsCount - 1).Location = CType(labelsPhyOut.Item(i + modelOutputsCount - 1).Location, Point) - New Point(0, 3)
            labelsCobranetOutputs.Item(i + modelOutputsCount - 1).Text = strCNOut & i.ToString
            CType(Me.RectangleShapes(4 + i + modelOutputsCount - 1), RectangleShape).Location = CType(panelsCobranetOutputs.Item(i + modelOutputsCount - 1).Location, Point) - New Point(1, 1)
            CType(Me.RectangleShapes(4 + i + modelOutputsCount - 1), RectangleShape).Size = CType(panelsCobranetOutputs.Item(i + modelOutputsCount - 1).Size, Size) + New Size(1, 1)
            CType(Me.RectangleShapes(4 + i + modelOutputsCount - 1), RectangleShape).Visible = True
            CType(Me.RectangleShapes(4 + i + modelOutputsCount - 1), RectangleShape).BringToFront()
        Next i
        ' The output check boxes go behind the frames brought to front above.
        For i As Integer = 0 To 3
            chkSalidas.Item(i).SendToBack()
        Next

        ' Arrow positions depend on the rbEntradas layout, so they are refreshed after the slots
        ' are laid out.
        ActualizaFlechas()

        'Actualizando el modo avanzado
        Dim j As Integer
        ' Resets exactly eight rows in each advanced grid to default text. A grid with fewer rows
        ' raises an error, which jumps to salida.
        For j = 1 To 8
            dgCobranetAdvInputs.Rows(j - 1).SetValues(strCNIn & j.ToString, "0", "0")
            dgCobranetAdvOutputs.Rows(j - 1).SetValues("0", j.ToString, strNoneText)
        Next j

salida:
        Automatico = previo

    End Sub
    ''' <summary>
    ''' Unlike the two methods above, this one has no error handler, so an exception reaches the
    ''' caller.
    ''' </summary>
    Private Sub ActualizaModoSencillo()

        'Cargando las entradas
        For i As Integer = 1 To (4 - modelInputsCount)

            Dim encontrado As Boolean
            ' A slot whose bundle or channel box holds focus is left untouched, so text being
            ' typed there is not overwritten.
            If Not Me.txtSimpleCnInBundles.Item(i + modelInputsCount - 1).ContainsFocus Then
                If Not Me.txtSimpleCnInChannels.Item(i + modelInputsCount - 1).ContainsFocus Then

                    encontrado = False

                    ' Scans receivers 0 to 7 and their eight channels in order. The first entry
                    ' that equals this Cobranet input number and has a nonzero bundle wins.
                    ' Channels are shown one-based, so k=0 is displayed as 1.
                    For j As Integer = 0 To 7
                        For k As Integer = 0 To 7
                            If (zes.Info.Cobranet.ucCM2_RxSubMap(j, k) = i) And zes.Info.Cobranet.usCM2_RxBundle(j) > 0 Then
                                Me.txtSimpleCnInBundles.Item(i + modelInputsCount - 1).Text = zes.Info.Cobranet.usCM2_RxBundle(j).ToString
                                Me.txtSimpleCnInChannels.Item(i + modelInputsCount - 1).Text = (k + 1).ToString
                                encontrado = True
                            End If

                            If encontrado Then
                                Exit For
                            End If

                        Next k
                        If encontrado Then
                            Exit For
                        End If
                    Next j

                    ' With no match, the box shows receiver i-1's bundle and channel 0.
                    If Not encontrado Then
                        Me.txtSimpleCnInBundles.Item(i + modelInputsCount - 1).Text = zes.Info.Cobranet.usCM2_RxBundle(i - 1).ToString
                        Me.txtSimpleCnInChannels.Item(i + modelInputsCount - 1).Text = "0"
                    End If

                End If
            End If
        Next i


        'Cargando las salidas
        For i As Integer = 1 To (4 - modelOutputsCount)

            Dim encontrado As Boolean
            If Not Me.txtSimpleCnOutBundles.Item(i + modelOutputsCount - 1).ContainsFocus Then
                If Not Me.txtSimpleCnOutChannels.Item(i + modelOutputsCount - 1).ContainsFocus Then

                    encontrado = False

                    ' Transmitters are scanned only from 0 to 3, using the same first-match rule
                    ' as the inputs.
                    For j As Integer = 0 To 3
                        For k As Integer = 0 To 7
                            If (zes.Info.Cobranet.ucCM2_TxSubMap(j, k) = i) And zes.Info.Cobranet.usCM2_TxBundle(j) > 0 Then
                                Me.txtSimpleCnOutBundles.Item(i + modelOutputsCount - 1).Text = zes.Info.Cobranet.usCM2_TxBundle(j)
                                Me.txtSimpleCnOutChannels.Item(i + modelOutputsCount - 1).Text = (k + 1).ToString
                                encontrado = True
                            End If

                            If encontrado Then
                                Exit For
                            End If

                        Next k
                        If encontrado Then
                            Exit For
                        End If
                    Next j
                    'Valores por defecto, sólo si no estaban
                    If Not encontrado Then
                        ' Unlike the inputs, an unmatched output shows bundle 0 as well as channel
                        ' 0.
                        Me.txtSimpleCnOutBundles.Item(i + modelOutputsCount - 1).Text = "0"
                        Me.txtSimpleCnOutChannels.Item(i + modelOutputsCount - 1).Text = "0"
                    End If


                End If
            End If

        Next i

    End Sub

#End Region

End Class
