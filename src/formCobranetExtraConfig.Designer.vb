<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formCobranetExtraConfig
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBoxRx = New System.Windows.Forms.GroupBox()
        Me.dgRx = New System.Windows.Forms.DataGridView()
        Me.GroupBoxTx = New System.Windows.Forms.GroupBox()
        Me.dgTx = New System.Windows.Forms.DataGridView()
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBoxRx.SuspendLayout()
        Me.GroupBoxTx.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxRx
        '
        Me.GroupBoxRx.Controls.Add(Me.dgRx)
        Me.GroupBoxRx.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxRx.Name = "GroupBoxRx"
        Me.GroupBoxRx.Size = New System.Drawing.Size(620, 250)
        Me.GroupBoxRx.Text = "CobraNet receive slots (bundle, local channel of each cell)"
        '
        'dgRx
        '
        Me.dgRx.AllowUserToAddRows = False
        Me.dgRx.AllowUserToDeleteRows = False
        Me.dgRx.Location = New System.Drawing.Point(8, 20)
        Me.dgRx.Size = New System.Drawing.Size(604, 222)
        Me.dgRx.Name = "dgRx"
        Me.dgRx.RowHeadersVisible = False
        Me.dgRx.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Slot", .Width = 40, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable, .ReadOnly = True}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Bundle", .Width = 64, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 1", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 2", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 3", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 4", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 5", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 6", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 7", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 8", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}})
        '
        'GroupBoxTx
        '
        Me.GroupBoxTx.Controls.Add(Me.dgTx)
        Me.GroupBoxTx.Location = New System.Drawing.Point(8, 264)
        Me.GroupBoxTx.Name = "GroupBoxTx"
        Me.GroupBoxTx.Size = New System.Drawing.Size(620, 150)
        Me.GroupBoxTx.Text = "CobraNet transmit slots (bundle, local channel of each cell)"
        '
        'dgTx
        '
        Me.dgTx.AllowUserToAddRows = False
        Me.dgTx.AllowUserToDeleteRows = False
        Me.dgTx.Location = New System.Drawing.Point(8, 20)
        Me.dgTx.Size = New System.Drawing.Size(604, 122)
        Me.dgTx.Name = "dgTx"
        Me.dgTx.RowHeadersVisible = False
        Me.dgTx.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Slot", .Width = 40, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable, .ReadOnly = True}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Bundle", .Width = 64, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 1", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 2", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 3", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 4", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 5", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 6", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 7", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}, New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "Ch 8", .Width = 60, .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable}})
        '
        'tmrRefresh
        '
        Me.tmrRefresh.Enabled = True
        Me.tmrRefresh.Interval = 500
        '
        'formCobranetExtraConfig
        '
        Me.ClientSize = New System.Drawing.Size(640, 424)
        Me.Controls.Add(Me.GroupBoxTx)
        Me.Controls.Add(Me.GroupBoxRx)
        Me.Name = "formCobranetExtraConfig"
        Me.Text = "CobraNet"
        Me.GroupBoxRx.ResumeLayout(False)
        Me.GroupBoxTx.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxRx As System.Windows.Forms.GroupBox
    Friend WithEvents dgRx As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBoxTx As System.Windows.Forms.GroupBox
    Friend WithEvents dgTx As System.Windows.Forms.DataGridView
    Friend WithEvents tmrRefresh As System.Windows.Forms.Timer
End Class
