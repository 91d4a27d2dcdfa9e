<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formLDADiscover
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formLDADiscover))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnDiscover = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.textIP = New System.Windows.Forms.TextBox()
        Me.checkUnicastResponse = New System.Windows.Forms.CheckBox()
        Me.checkUnicastSend = New System.Windows.Forms.CheckBox()
        Me.numUDPPort = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBoxDevices = New System.Windows.Forms.GroupBox()
        Me.dgDevices = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnIdentify = New System.Windows.Forms.Button()
        Me.btnFactoryReset = New System.Windows.Forms.Button()
        Me.btnSetIP = New System.Windows.Forms.Button()
        Me.textNewIP = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numIdDuration = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupTools = New System.Windows.Forms.GroupBox()
        Me.chkAutoDiscover = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.numUDPPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDevices.SuspendLayout()
        CType(Me.dgDevices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIdDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupTools.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBack
        '
        resources.ApplyResources(Me.btnBack, "btnBack")
        Me.btnBack.ForeColor = System.Drawing.Color.Red
        Me.btnBack.Name = "btnBack"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'btnDiscover
        '
        resources.ApplyResources(Me.btnDiscover, "btnDiscover")
        Me.btnDiscover.Name = "btnDiscover"
        Me.btnDiscover.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.textIP)
        Me.GroupBox1.Controls.Add(Me.checkUnicastResponse)
        Me.GroupBox1.Controls.Add(Me.checkUnicastSend)
        Me.GroupBox1.Controls.Add(Me.numUDPPort)
        Me.GroupBox1.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'textIP
        '
        resources.ApplyResources(Me.textIP, "textIP")
        Me.textIP.Name = "textIP"
        '
        'checkUnicastResponse
        '
        resources.ApplyResources(Me.checkUnicastResponse, "checkUnicastResponse")
        Me.checkUnicastResponse.Name = "checkUnicastResponse"
        Me.checkUnicastResponse.UseVisualStyleBackColor = True
        '
        'checkUnicastSend
        '
        resources.ApplyResources(Me.checkUnicastSend, "checkUnicastSend")
        Me.checkUnicastSend.Name = "checkUnicastSend"
        Me.checkUnicastSend.UseVisualStyleBackColor = True
        '
        'numUDPPort
        '
        resources.ApplyResources(Me.numUDPPort, "numUDPPort")
        Me.numUDPPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numUDPPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numUDPPort.Name = "numUDPPort"
        Me.numUDPPort.Value = New Decimal(New Integer() {60000, 0, 0, 0})
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'GroupBoxDevices
        '
        Me.GroupBoxDevices.Controls.Add(Me.dgDevices)
        resources.ApplyResources(Me.GroupBoxDevices, "GroupBoxDevices")
        Me.GroupBoxDevices.Name = "GroupBoxDevices"
        Me.GroupBoxDevices.TabStop = False
        '
        'dgDevices
        '
        Me.dgDevices.AllowUserToAddRows = False
        Me.dgDevices.AllowUserToDeleteRows = False
        Me.dgDevices.AllowUserToResizeRows = False
        Me.dgDevices.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgDevices.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgDevices.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgDevices.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgDevices.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn13, Me.Column4, Me.Column5, Me.DataGridViewTextBoxColumn16, Me.Column12, Me.Column1})
        resources.ApplyResources(Me.dgDevices, "dgDevices")
        Me.dgDevices.MultiSelect = False
        Me.dgDevices.Name = "dgDevices"
        Me.dgDevices.ReadOnly = True
        Me.dgDevices.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        Me.dgDevices.RowHeadersVisible = False
        Me.dgDevices.RowTemplate.Height = 18
        Me.dgDevices.RowTemplate.ReadOnly = True
        Me.dgDevices.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDevices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDevices.ShowCellToolTips = False
        Me.dgDevices.ShowEditingIcon = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        resources.ApplyResources(Me.DataGridViewTextBoxColumn13, "DataGridViewTextBoxColumn13")
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'Column4
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.Column4, "Column4")
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        resources.ApplyResources(Me.Column5, "Column5")
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn16, "DataGridViewTextBoxColumn16")
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'Column12
        '
        Me.Column12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        resources.ApplyResources(Me.Column12, "Column12")
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'btnIdentify
        '
        resources.ApplyResources(Me.btnIdentify, "btnIdentify")
        Me.btnIdentify.Name = "btnIdentify"
        Me.ToolTip1.SetToolTip(Me.btnIdentify, resources.GetString("btnIdentify.ToolTip"))
        Me.btnIdentify.UseVisualStyleBackColor = True
        '
        'btnFactoryReset
        '
        resources.ApplyResources(Me.btnFactoryReset, "btnFactoryReset")
        Me.btnFactoryReset.Name = "btnFactoryReset"
        Me.ToolTip1.SetToolTip(Me.btnFactoryReset, resources.GetString("btnFactoryReset.ToolTip"))
        Me.btnFactoryReset.UseVisualStyleBackColor = True
        '
        'btnSetIP
        '
        resources.ApplyResources(Me.btnSetIP, "btnSetIP")
        Me.btnSetIP.Name = "btnSetIP"
        Me.ToolTip1.SetToolTip(Me.btnSetIP, resources.GetString("btnSetIP.ToolTip"))
        Me.btnSetIP.UseVisualStyleBackColor = True
        '
        'textNewIP
        '
        resources.ApplyResources(Me.textNewIP, "textNewIP")
        Me.textNewIP.Name = "textNewIP"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'numIdDuration
        '
        resources.ApplyResources(Me.numIdDuration, "numIdDuration")
        Me.numIdDuration.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numIdDuration.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIdDuration.Name = "numIdDuration"
        Me.numIdDuration.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'GroupTools
        '
        Me.GroupTools.Controls.Add(Me.Label1)
        Me.GroupTools.Controls.Add(Me.btnSetIP)
        Me.GroupTools.Controls.Add(Me.textNewIP)
        Me.GroupTools.Controls.Add(Me.Label3)
        Me.GroupTools.Controls.Add(Me.btnIdentify)
        Me.GroupTools.Controls.Add(Me.btnFactoryReset)
        Me.GroupTools.Controls.Add(Me.numIdDuration)
        resources.ApplyResources(Me.GroupTools, "GroupTools")
        Me.GroupTools.Name = "GroupTools"
        Me.GroupTools.TabStop = False
        '
        'chkAutoDiscover
        '
        resources.ApplyResources(Me.chkAutoDiscover, "chkAutoDiscover")
        Me.chkAutoDiscover.Checked = True
        Me.chkAutoDiscover.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoDiscover.Name = "chkAutoDiscover"
        Me.chkAutoDiscover.UseVisualStyleBackColor = True
        '
        'formLDADiscover
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.chkAutoDiscover)
        Me.Controls.Add(Me.GroupTools)
        Me.Controls.Add(Me.btnDiscover)
        Me.Controls.Add(Me.GroupBoxDevices)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnBack)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "formLDADiscover"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numUDPPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDevices.ResumeLayout(False)
        CType(Me.dgDevices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIdDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupTools.ResumeLayout(False)
        Me.GroupTools.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnDiscover As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents numUDPPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textIP As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxDevices As System.Windows.Forms.GroupBox
    Friend WithEvents dgDevices As System.Windows.Forms.DataGridView
    Friend WithEvents btnIdentify As System.Windows.Forms.Button
    Friend WithEvents btnFactoryReset As System.Windows.Forms.Button
    Friend WithEvents btnSetIP As System.Windows.Forms.Button
    Friend WithEvents textNewIP As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents checkUnicastResponse As System.Windows.Forms.CheckBox
    Friend WithEvents checkUnicastSend As System.Windows.Forms.CheckBox
    Friend WithEvents numIdDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupTools As System.Windows.Forms.GroupBox
    Friend WithEvents chkAutoDiscover As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
