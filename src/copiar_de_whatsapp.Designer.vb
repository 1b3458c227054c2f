<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class copiar_de_whatsapp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(copiar_de_whatsapp))
        Me.txt_whatsapp = New System.Windows.Forms.TextBox()
        Me.btn_txt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txt_whatsapp
        '
        Me.txt_whatsapp.Location = New System.Drawing.Point(12, 12)
        Me.txt_whatsapp.Multiline = True
        Me.txt_whatsapp.Name = "txt_whatsapp"
        Me.txt_whatsapp.Size = New System.Drawing.Size(522, 320)
        Me.txt_whatsapp.TabIndex = 0
        '
        'btn_txt
        '
        Me.btn_txt.BackColor = System.Drawing.Color.White
        Me.btn_txt.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_txt.Image = CType(resources.GetObject("btn_txt.Image"), System.Drawing.Image)
        Me.btn_txt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_txt.Location = New System.Drawing.Point(349, 355)
        Me.btn_txt.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_txt.Name = "btn_txt"
        Me.btn_txt.Size = New System.Drawing.Size(185, 48)
        Me.btn_txt.TabIndex = 42
        Me.btn_txt.Text = "   Enviar"
        Me.btn_txt.UseVisualStyleBackColor = False
        '
        'copiar_de_whatsapp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Teal
        Me.ClientSize = New System.Drawing.Size(564, 420)
        Me.Controls.Add(Me.btn_txt)
        Me.Controls.Add(Me.txt_whatsapp)
        Me.Name = "copiar_de_whatsapp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Copiar"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txt_whatsapp As System.Windows.Forms.TextBox
    Friend WithEvents btn_txt As System.Windows.Forms.Button
End Class
