<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formLangSelector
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
        Me.btnEsp = New System.Windows.Forms.Button()
        Me.btnEng = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnEsp
        '
        Me.btnEsp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnEsp.Location = New System.Drawing.Point(56, 36)
        Me.btnEsp.Name = "btnEsp"
        Me.btnEsp.Size = New System.Drawing.Size(248, 29)
        Me.btnEsp.TabIndex = 0
        Me.btnEsp.Text = "Mi idioma es ESPAÑOL"
        Me.btnEsp.UseVisualStyleBackColor = True
        '
        'btnEng
        '
        Me.btnEng.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnEng.Location = New System.Drawing.Point(56, 81)
        Me.btnEng.Name = "btnEng"
        Me.btnEng.Size = New System.Drawing.Size(248, 29)
        Me.btnEng.TabIndex = 1
        Me.btnEng.Text = "My language is ENGLISH"
        Me.btnEng.UseVisualStyleBackColor = True
        '
        'formLangSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(360, 146)
        Me.Controls.Add(Me.btnEng)
        Me.Controls.Add(Me.btnEsp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "formLangSelector"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selección de Idioma / Language Selection"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnEsp As System.Windows.Forms.Button
    Friend WithEvents btnEng As System.Windows.Forms.Button
End Class
