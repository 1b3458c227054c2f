<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class procesa_numeros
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(procesa_numeros))
        Me.lbl_estado = New System.Windows.Forms.Label()
        Me.pbx_generando = New System.Windows.Forms.PictureBox()
        CType(Me.pbx_generando, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_estado
        '
        Me.lbl_estado.AutoSize = True
        Me.lbl_estado.BackColor = System.Drawing.Color.Transparent
        Me.lbl_estado.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_estado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_estado.Location = New System.Drawing.Point(14, 75)
        Me.lbl_estado.Name = "lbl_estado"
        Me.lbl_estado.Size = New System.Drawing.Size(222, 27)
        Me.lbl_estado.TabIndex = 41
        Me.lbl_estado.Text = "Cargando Números"
        '
        'pbx_generando
        '
        Me.pbx_generando.BackColor = System.Drawing.Color.Transparent
        Me.pbx_generando.Image = CType(resources.GetObject("pbx_generando.Image"), System.Drawing.Image)
        Me.pbx_generando.Location = New System.Drawing.Point(106, 11)
        Me.pbx_generando.Name = "pbx_generando"
        Me.pbx_generando.Size = New System.Drawing.Size(45, 42)
        Me.pbx_generando.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_generando.TabIndex = 40
        Me.pbx_generando.TabStop = False
        Me.pbx_generando.WaitOnLoad = True
        '
        'procesa_numeros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.ClientSize = New System.Drawing.Size(248, 153)
        Me.Controls.Add(Me.lbl_estado)
        Me.Controls.Add(Me.pbx_generando)
        Me.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "procesa_numeros"
        Me.Text = "procesa_numeros"
        CType(Me.pbx_generando, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_estado As System.Windows.Forms.Label
    Friend WithEvents pbx_generando As System.Windows.Forms.PictureBox
End Class
