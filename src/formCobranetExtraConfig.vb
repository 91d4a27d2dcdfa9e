Imports MELDAREL.Device

''' <summary>
''' The unit's CobraNet slot tables as it reports them: 8 receive and 4 transmit slots, each with its
''' bundle and the local channel of its 8 cells. An edited cell is sent to the unit at once.
''' </summary>
Public Class formCobranetExtraConfig
    Private ReadOnly zes As ZES22
    ' True while the grids are filled from the unit, so that no change is sent back.
    Private refreshing As Boolean

    Public Sub New(zes As ZES22)
        InitializeComponent()
        Me.zes = zes
        dgRx.Rows.Add(8)
        dgTx.Rows.Add(4)
        RefreshSlots()
    End Sub

    Private Sub tmrRefresh_Tick(sender As Object, e As EventArgs) Handles tmrRefresh.Tick
        RefreshSlots()
    End Sub

    Private Sub RefreshSlots()
        If Not zes.Sinc_Connect Then Exit Sub
        Dim cobranet As ZES22.sZES22_COBRANET = zes.Info.Cobranet
        refreshing = True
        FillGrid(dgRx, cobranet.usCM2_RxBundle, cobranet.ucCM2_RxSubMap)
        FillGrid(dgTx, cobranet.usCM2_TxBundle, cobranet.ucCM2_TxSubMap)
        refreshing = False
    End Sub

    ' A cell being edited keeps what the user is typing.
    Private Sub FillGrid(grid As DataGridView, bundles As UInt16(), subMaps As Byte(,))
        For slot As Integer = 0 To grid.Rows.Count - 1
            Dim row As DataGridViewRow = grid.Rows(slot)
            row.Cells(0).Value = (slot + 1).ToString()
            For col As Integer = 1 To 9
                If grid.IsCurrentCellInEditMode AndAlso grid.CurrentCell Is row.Cells(col) Then Continue For
                row.Cells(col).Value = If(col = 1, bundles(slot), subMaps(slot, col - 2)).ToString()
            Next
        Next
    End Sub

    Private Sub Grid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgRx.CellValueChanged, dgTx.CellValueChanged
        If refreshing Or e.RowIndex < 0 Or e.ColumnIndex < 1 Then Exit Sub
        Dim grid As DataGridView = sender
        Dim isRx As Boolean = grid Is dgRx
        Dim text As String = CStr(grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
        Dim bundle As UInt16
        Dim localId As Byte
        If e.ColumnIndex = 1 Then
            If UInt16.TryParse(text, bundle) Then zes.foSetBundleCobraNet(e.RowIndex + 1, bundle, isRx)
        ElseIf Byte.TryParse(text, localId) AndAlso localId <= 8 Then
            zes.foSetSubMapCobraNet(e.RowIndex + 1, e.ColumnIndex - 1, localId, isRx)
        End If
    End Sub
End Class
