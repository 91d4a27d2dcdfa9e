<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formAdauTool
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdDesconectar = New System.Windows.Forms.Button
        Me.cmdConectar = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtIP = New System.Windows.Forms.TextBox
        Me.pComandos = New System.Windows.Forms.Panel
        Me.lstDispositivo = New System.Windows.Forms.ListBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtDatosGet = New System.Windows.Forms.TextBox
        Me.txtDireccionGet = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDatosSet = New System.Windows.Forms.TextBox
        Me.txtDireccionSet = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdGet = New System.Windows.Forms.Button
        Me.cmdSet = New System.Windows.Forms.Button
        Me.tmrRefresco = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.pComandos.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdDesconectar)
        Me.GroupBox1.Controls.Add(Me.cmdConectar)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtIP)
        Me.GroupBox1.Location = New System.Drawing.Point(130, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(245, 88)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Conexión"
        '
        'cmdDesconectar
        '
        Me.cmdDesconectar.Location = New System.Drawing.Point(115, 57)
        Me.cmdDesconectar.Name = "cmdDesconectar"
        Me.cmdDesconectar.Size = New System.Drawing.Size(80, 25)
        Me.cmdDesconectar.TabIndex = 2
        Me.cmdDesconectar.Text = "Desconectar"
        Me.cmdDesconectar.UseVisualStyleBackColor = True
        '
        'cmdConectar
        '
        Me.cmdConectar.Location = New System.Drawing.Point(16, 57)
        Me.cmdConectar.Name = "cmdConectar"
        Me.cmdConectar.Size = New System.Drawing.Size(80, 25)
        Me.cmdConectar.TabIndex = 2
        Me.cmdConectar.Text = "Conectar"
        Me.cmdConectar.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Dirección IP:"
        '
        'txtIP
        '
        Me.txtIP.Location = New System.Drawing.Point(84, 24)
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(88, 20)
        Me.txtIP.TabIndex = 0
        Me.txtIP.Text = "192.168.0.44"
        '
        'pComandos
        '
        Me.pComandos.Controls.Add(Me.lstDispositivo)
        Me.pComandos.Controls.Add(Me.Label6)
        Me.pComandos.Controls.Add(Me.txtDatosGet)
        Me.pComandos.Controls.Add(Me.txtDireccionGet)
        Me.pComandos.Controls.Add(Me.Label3)
        Me.pComandos.Controls.Add(Me.Label4)
        Me.pComandos.Controls.Add(Me.txtDatosSet)
        Me.pComandos.Controls.Add(Me.txtDireccionSet)
        Me.pComandos.Controls.Add(Me.Label2)
        Me.pComandos.Controls.Add(Me.Label1)
        Me.pComandos.Controls.Add(Me.cmdGet)
        Me.pComandos.Controls.Add(Me.cmdSet)
        Me.pComandos.Location = New System.Drawing.Point(48, 106)
        Me.pComandos.Name = "pComandos"
        Me.pComandos.Size = New System.Drawing.Size(411, 99)
        Me.pComandos.TabIndex = 5
        '
        'lstDispositivo
        '
        Me.lstDispositivo.FormattingEnabled = True
        Me.lstDispositivo.Items.AddRange(New Object() {"1", "2"})
        Me.lstDispositivo.Location = New System.Drawing.Point(208, 7)
        Me.lstDispositivo.Name = "lstDispositivo"
        Me.lstDispositivo.Size = New System.Drawing.Size(37, 30)
        Me.lstDispositivo.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(171, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "DSP: "
        '
        'txtDatosGet
        '
        Me.txtDatosGet.Location = New System.Drawing.Point(289, 71)
        Me.txtDatosGet.Name = "txtDatosGet"
        Me.txtDatosGet.Size = New System.Drawing.Size(74, 20)
        Me.txtDatosGet.TabIndex = 11
        '
        'txtDireccionGet
        '
        Me.txtDireccionGet.Location = New System.Drawing.Point(289, 46)
        Me.txtDireccionGet.Name = "txtDireccionGet"
        Me.txtDireccionGet.Size = New System.Drawing.Size(74, 20)
        Me.txtDireccionGet.TabIndex = 12
        Me.txtDireccionGet.Text = "0x4000"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(222, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Datos:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(222, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Dirección:"
        '
        'txtDatosSet
        '
        Me.txtDatosSet.Location = New System.Drawing.Point(77, 68)
        Me.txtDatosSet.Name = "txtDatosSet"
        Me.txtDatosSet.Size = New System.Drawing.Size(74, 20)
        Me.txtDatosSet.TabIndex = 7
        '
        'txtDireccionSet
        '
        Me.txtDireccionSet.Location = New System.Drawing.Point(77, 43)
        Me.txtDireccionSet.Name = "txtDireccionSet"
        Me.txtDireccionSet.Size = New System.Drawing.Size(74, 20)
        Me.txtDireccionSet.TabIndex = 8
        Me.txtDireccionSet.Text = "0x4000"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Datos:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Dirección:"
        '
        'cmdGet
        '
        Me.cmdGet.Location = New System.Drawing.Point(369, 45)
        Me.cmdGet.Name = "cmdGet"
        Me.cmdGet.Size = New System.Drawing.Size(38, 20)
        Me.cmdGet.TabIndex = 3
        Me.cmdGet.Text = "GET"
        Me.cmdGet.UseVisualStyleBackColor = True
        '
        'cmdSet
        '
        Me.cmdSet.Location = New System.Drawing.Point(157, 43)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.Size = New System.Drawing.Size(38, 20)
        Me.cmdSet.TabIndex = 4
        Me.cmdSet.Text = "SET"
        Me.cmdSet.UseVisualStyleBackColor = True
        '
        'tmrRefresco
        '
        Me.tmrRefresco.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 237)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pComandos)
        Me.Name = "Form1"
        Me.Text = "Equipo Desconectado"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pComandos.ResumeLayout(False)
        Me.pComandos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDesconectar As System.Windows.Forms.Button
    Friend WithEvents cmdConectar As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIP As System.Windows.Forms.TextBox
    Friend WithEvents pComandos As System.Windows.Forms.Panel
    Friend WithEvents lstDispositivo As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDatosGet As System.Windows.Forms.TextBox
    Friend WithEvents txtDireccionGet As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDatosSet As System.Windows.Forms.TextBox
    Friend WithEvents txtDireccionSet As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdGet As System.Windows.Forms.Button
    Friend WithEvents cmdSet As System.Windows.Forms.Button
    Friend WithEvents tmrRefresco As System.Windows.Forms.Timer

End Class
