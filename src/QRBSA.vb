''' <summary>
''' Decodes a pasted code string into a new Venta_Tablet form: the first 600 characters hold 100
''' six-digit hex amounts, one per position 00 to 99, followed by fixed-width fields including a
''' two-digit type. Nonzero amounts become grid rows, the type is looked up in SQLite, and this form
''' hides once the sale form is shown.
''' </summary>
Public Class QRBSA

    Private Sub btn_procesar_Click(sender As Object, e As EventArgs) Handles btn_procesar.Click
        Try
            Dim numeros As String = txt_procesar.Text

            ' The text must be at least 622 characters long, the last field ending at 614 plus 8;
            ' shorter input throws in Substring and is reported by the outer Catch.
            Dim data As String = numeros.Substring(0, 600)

            Dim fecha As String = numeros.Substring(600, 8)
            Dim monto As String = numeros.Substring(608, 4)
            Dim tipo As String = numeros.Substring(612, 2)
            Dim fechaVentaAdd As String = numeros.Substring(614, 8)
            Dim frm As New Venta_Tablet
            frm.dgv_numeros.Rows.Clear()
            For i = 0 To 594 Step 6

                Dim campo As String = data.Substring(i, 6)
                ' Each field is read as hex, so "0001F4" at offset 42 gives amount 500 for
                ' position 42 / 6 = 7, added as row "07".
                Dim monto_numero As Integer = Convert.ToInt32(campo, 16)
                If Not monto_numero = 0 Then
                    Try
                        Dim posicion As String = (i / 6).ToString
                        If posicion.Length() = 1 Then posicion = "0" & posicion
                        Dim rowNew As String() =
                         {posicion, monto_numero}
                        frm.dgv_numeros.Rows.Add(rowNew)

                    Catch ex As Exception
                    End Try
                End If

            Next

            ' The stored type is offset by one before the lookup, so "02" selects tipossorteo id
            ' 3.
            Dim tiposorteo As Integer = CInt(tipo) + 1
            Dim sql As New conexion_sqlite
            sql.conectar()
            Dim tipo_sorteo As String = sql.trae_valor("select descripcion from tipossorteo where id=" & tiposorteo.ToString)
            sql.conectar()
            frm.llenarCbxTipoSorteo(tiposorteo.ToString, tipo_sorteo)
            frm.Show()
            frm.lbltotalapagar.Text = frm.traetotalmonto()
            Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub QRBSA_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Venta_Tablet.Show()
    End Sub

    Private Sub Btn_limpia_Click(sender As Object, e As EventArgs) Handles btn_limpia.Click

        txt_procesar.Text = ""
    End Sub
End Class
