''' <summary>
''' Takes a whole number from txtmonto and, on the button click, passes its trimmed text to
''' Venta_Tablet.llamar_async_anular_web. Keystrokes other than digits and control keys are dropped,
''' a leading zero is refused, and an empty box gets a prompt instead.
''' </summary>
Public Class anular_papel
    Dim conexion As Object = New conexion_sqlite
    Private Sub txtmonto_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtmonto.KeyPress
        If Char.IsNumber(e.KeyChar) = False AndAlso Char.IsControl(e.KeyChar) = False Then
            e.KeyChar = ""
        End If
        ' A zero is dropped only while the box is still empty, so typing 1 then 0 gives 10, but a
        ' first keystroke of 0 is discarded.
        If e.KeyChar = "0" And Me.txtmonto.Text.Length = 0 Then
            e.KeyChar = ""
        End If

    End Sub
    Private Sub btn_copia_Click(sender As System.Object, e As System.EventArgs) Handles btn_copia.Click
        If Trim(Me.txtmonto.Text) <> "" Then
            Venta_Tablet.llamar_async_anular_web(Trim(Me.txtmonto.Text))
        Else
            MessageBox.Show("Ingrese un numero")
        End If
    End Sub

    Private Sub anular_papel_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.txtmonto.Focus()
    End Sub
End Class
