<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QRBSA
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
        Me.btn_procesar = New System.Windows.Forms.Button()
        Me.txt_procesar = New System.Windows.Forms.TextBox()
        Me.btn_limpia = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btn_procesar
        '
        Me.btn_procesar.Location = New System.Drawing.Point(197, 234)
        Me.btn_procesar.Name = "btn_procesar"
        Me.btn_procesar.Size = New System.Drawing.Size(75, 23)
        Me.btn_procesar.TabIndex = 0
        Me.btn_procesar.Text = "Procesar"
        Me.btn_procesar.UseVisualStyleBackColor = True
        '
        'txt_procesar
        '
        Me.txt_procesar.Location = New System.Drawing.Point(12, 12)
        Me.txt_procesar.Multiline = True
        Me.txt_procesar.Name = "txt_procesar"
        Me.txt_procesar.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_procesar.Size = New System.Drawing.Size(260, 191)
        Me.txt_procesar.TabIndex = 1
        '
        'btn_limpia
        '
        Me.btn_limpia.Location = New System.Drawing.Point(197, 263)
        Me.btn_limpia.Name = "btn_limpia"
        Me.btn_limpia.Size = New System.Drawing.Size(75, 23)
        Me.btn_limpia.TabIndex = 2
        Me.btn_limpia.Text = "Limpiar"
        Me.btn_limpia.UseVisualStyleBackColor = True
        '
        'QRBSA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.ClientSize = New System.Drawing.Size(284, 298)
        Me.Controls.Add(Me.btn_limpia)
        Me.Controls.Add(Me.txt_procesar)
        Me.Controls.Add(Me.btn_procesar)
        Me.Name = "QRBSA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QRBSA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn_procesar As System.Windows.Forms.Button
    Friend WithEvents txt_procesar As System.Windows.Forms.TextBox
    Friend WithEvents btn_limpia As System.Windows.Forms.Button
End Class
