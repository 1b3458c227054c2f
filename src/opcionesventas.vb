''' <summary>
''' Sale of several numbers at once with the amount of txtmonto: opcion 1 every number from
''' TextBox1 to TextBox2, opcion 2 every number 00-99 ending in the digit of TextBox1.
''' </summary>
Public Class opcionesventas
    Public opcion As Integer = 0

    Private Sub btn_aplicar_Click(sender As Object, e As EventArgs) Handles btn_aplicar.Click
        If Trim(txtmonto.Text) = "" OrElse Trim(TextBox1.Text) = "" OrElse (opcion = 1 AndAlso Trim(TextBox2.Text) = "") Then
            MessageBox.Show("Debe completar los números y el monto.")
            Return
        End If
        For i As Integer = 0 To 99
            If (opcion = 1 AndAlso i >= CInt(TextBox1.Text) AndAlso i <= CInt(TextBox2.Text)) OrElse (opcion = 2 AndAlso i Mod 10 = CInt(TextBox1.Text)) Then
                Venta_Tablet.agregar_numeros(i.ToString("00"), txtmonto.Text, "0")
            End If
        Next
        Me.Close()
    End Sub
End Class
