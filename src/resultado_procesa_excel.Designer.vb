<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class resultado_procesa_excel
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
        Me.lbl_total = New System.Windows.Forms.Label()
        Me.pbx_qr = New System.Windows.Forms.PictureBox()
        Me.txt_datos = New System.Windows.Forms.TextBox()
        CType(Me.pbx_qr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_total
        '
        Me.lbl_total.AutoSize = True
        Me.lbl_total.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total.Location = New System.Drawing.Point(12, 9)
        Me.lbl_total.Name = "lbl_total"
        Me.lbl_total.Size = New System.Drawing.Size(60, 22)
        Me.lbl_total.TabIndex = 0
        Me.lbl_total.Text = "Total"
        '
        'pbx_qr
        '
        Me.pbx_qr.BackColor = System.Drawing.Color.White
        Me.pbx_qr.Location = New System.Drawing.Point(12, 70)
        Me.pbx_qr.Name = "pbx_qr"
        Me.pbx_qr.Size = New System.Drawing.Size(360, 360)
        Me.pbx_qr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_qr.TabIndex = 1
        Me.pbx_qr.TabStop = False
        '
        'txt_datos
        '
        Me.txt_datos.Location = New System.Drawing.Point(384, 70)
        Me.txt_datos.Multiline = True
        Me.txt_datos.Name = "txt_datos"
        Me.txt_datos.ReadOnly = True
        Me.txt_datos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_datos.Size = New System.Drawing.Size(200, 360)
        Me.txt_datos.TabIndex = 2
        '
        'resultado_procesa_excel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.ClientSize = New System.Drawing.Size(596, 442)
        Me.Controls.Add(Me.lbl_total)
        Me.Controls.Add(Me.pbx_qr)
        Me.Controls.Add(Me.txt_datos)
        Me.Name = "resultado_procesa_excel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resultado Excel"
        CType(Me.pbx_qr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_total As System.Windows.Forms.Label
    Friend WithEvents pbx_qr As System.Windows.Forms.PictureBox
    Friend WithEvents txt_datos As System.Windows.Forms.TextBox
End Class
