Imports System.IO

''' <summary>
''' Handlers of Venta_Tablet's controls that reach the sale, the tickets and the other forms.
''' </summary>
Partial Public Class Venta_Tablet

    ''' <summary>
    ''' "no" leaves the ticket to the printer, which runs only while chk_imprimir is unchecked, and
    ''' only if venderEImprimir's checks pass.
    ''' </summary>
    Private Sub btnpagareimprimir_Click(sender As Object, e As EventArgs) Handles btnpagareimprimir.Click
        venderEImprimir("no")
    End Sub

    ''' <summary>
    ''' "si" turns the sold ticket into an image instead of printing it.
    ''' </summary>
    Private Sub btnpagareimagen_Click(sender As Object, e As EventArgs) Handles btnpagareimagen.Click
        venderEImprimir("si")
    End Sub

    ''' <summary>
    ''' F10 sells. Enter moves from the amount to the reventado amount (on a reventado draw) and
    ''' then to the number; Enter in the number adds each number of its text, split at '+'.
    ''' </summary>
    Private Sub txtmonto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtmonto.KeyDown, txt_montoreven.KeyDown, txtnumero.KeyDown
        If e.KeyValue = Keys.F10 Then
            venderEImprimir("no")
            e.Handled = True
        ElseIf e.KeyValue = Keys.Enter Then
            ' On a draw where neither flag is "S", Enter in the amount skips the reventado box and
            ' falls to the next branch, going straight to the number.
            If sender Is txtmonto AndAlso (es_reventado.Equals("S") Or juega_triplex.Equals("S")) Then
                txt_montoreven.Focus()
            ElseIf sender IsNot txtnumero Then
                txtnumero.Focus()
            ElseIf Trim(txtmonto.Text) = "" OrElse Trim(txtnumero.Text) = "" Then
                LblMensajes.Text = "Debe ingresar el monto y el número."
            Else
                ' Splitting "5+12+" gives "5", "12" and "", and the empty piece is skipped.
                ' agregar_numeros pads "5" to "05", and an empty reventado box is sent as "0".
                For Each numero As String In txtnumero.Text.Split("+"c)
                    If numero <> "" Then agregar_numeros(numero, txtmonto.Text, If(Trim(txt_montoreven.Text) = "", "0", txt_montoreven.Text))
                Next
                ' Only the number is cleared, so the amount stays for the next bet.
                txtnumero.Clear()
            End If
            ' Every Enter path is marked handled, the message path included.
            e.Handled = True
        End If
    End Sub

    Private Sub txtcliente_Enter(sender As Object, e As EventArgs) Handles txtcliente.Enter
        ' enfocus records the focused box, as the "monto" and "numero" handlers also do.
        enfocus = "cliente"
    End Sub

    Private Sub Venta_Tablet_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtmonto.Focus()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Trim(txtnumero.Text) = "" Then
            LblMensajes.Text = "Ingrese el número a consultar."
        Else
            ' Passing "0" as the requested amount makes the limit check compare only what is
            ' already sold. Rows of a blocked number that is already over its limit are still
            ' removed from the grid.
            buscamontocomprado(Trim(txtnumero.Text), "0")
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Copies the lines of the last sold ticket (papelito), one per line.
        Clipboard.SetText(String.Join(Environment.NewLine, lineas_papel()))
    End Sub

    Private Sub btn_gallo_tapado_Click(sender As Object, e As EventArgs) Handles btn_gallo_tapado.Click
        If Trim(txtmonto.Text) = "" Then
            LblMensajes.Text = "Ingrese el monto."
        Else
            ' Next(100) gives 0 to 99, and agregar_numeros pads 7 to "07", with no reventado
            ' amount.
            agregar_numeros(New Random().Next(100).ToString(), txtmonto.Text, "0")
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        copiar_de_whatsapp.Show()
    End Sub

    Private Sub btn_reportes_Click(sender As Object, e As EventArgs) Handles btn_reportes.Click
        ' The menu is built on each click and opens just under the button.
        Dim menu As New ContextMenuStrip
        menu.Items.Add("QR", Nothing, Sub() QRBSA.Show())
        menu.Items.Add("Excel simple", Nothing, Sub() abrir_excel("simple"))
        menu.Items.Add("Excel 3 columnas", Nothing, Sub() abrir_excel("3columnas"))
        menu.Items.Add("Ruta BD", Nothing, Sub() Config_ruta.Show())
        menu.Items.Add("Ruta reportes", Nothing, Sub() conf_ubic_repor.Show())
        menu.Show(btn_reportes, 0, btn_reportes.Height)
    End Sub

    ''' <summary>
    ''' Asks for the .xlsx file and reads it in a procesa_numeros of the given layout.
    ''' </summary>
    Private Sub abrir_excel(tipo As String)
        Dim fichero As New OpenFileDialog
        fichero.Filter = "Archivos de Excel|*.xlsx"
        ' On cancel nothing opens. Each file chosen gets its own procesa_numeros window, which
        ' takes the client and draw text as they are at that moment.
        If fichero.ShowDialog() = DialogResult.OK Then
            Dim frm As New procesa_numeros
            frm.ruta = fichero.FileName
            frm.archivo = Path.GetFileName(fichero.FileName)
            frm.tipo_excel = tipo
            frm.negocio = txtcliente.Text
            frm.sorteo = cbxtiposorteo.Text
            frm.Show()
        End If
    End Sub
End Class
