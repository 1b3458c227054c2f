' Runs the draw (sorteo) side of the sales screen: choosing which draw is on sale, blocking sales
' after a draw's cut-off hour, filtering keystrokes, checking sales of a number against its
' restriction, and reprinting the last ticket. F10 on several controls, or a leading "*" typed in
' the number field, all lead to venderEImprimir. That method checks its conditions in order and
' only then hands off to llamar_async_insertarventas_web. Filling or changing the draw combo
' resets the sales total, reloads sales and draw info, then shows either the reventado/triplex
' group or the plain number grid. Most queries here put cbxtiposorteo.SelectedValue into SQL, so
' the combo must already be bound with ValueMember "key" for it to hold the draw id.
Imports System.Drawing.Printing
Imports System.IO
Imports Spire.Barcode
Imports System.Runtime.InteropServices
Imports Newtonsoft.Json
Partial Public Class Venta_Tablet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The checks run in a fixed order and the first one that fails reports and stops, so the
    ''' cut-off query runs only once the grid, draw and client are filled in. An empty grid just
    ''' clears the message. crea_imagen is passed through unchanged, and every caller in this file
    ''' passes "no".
    ''' </summary>
    Public Sub venderEImprimir(crea_imagen As String)
        If (dgv_numeros.RowCount = 0) Then
            LblMensajes.Text = ""
        Else
            If cbxtiposorteo.Text = "" Then
                LblMensajes.Text = "No ha Seleccionado el tipo de Sorteo."
            Else
                If Trim(txtcliente.Text) = "" Then
                    LblMensajes.Text = "No ha Ingresado el nombre del Cliente."
                Else
                    If Not valida_hora() Then
                        MessageBox.Show("El sorteo ha sido bloqueado para esta fecha/hora.")
                    Else

                        llamar_async_insertarventas_web(crea_imagen)

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True while the current time is at or before the cut-off: the picker's date joined
    ''' with the draw's hora_bloqueo, or 23:59:00 when that is null. Example: hora_bloqueo 18:00:00
    ''' gives a cut-off of 18:00 on the picked day, so 17:59 that day returns True and 18:01 returns
    ''' False.
    ''' </summary>
    Private Function valida_hora() As Boolean
        Dim hora_bloqueo As String
        hora_bloqueo = conexion.trae_valor("select ifnull(hora_bloqueo,'23:59:00') hora from tipossorteo where id=" & cbxtiposorteo.SelectedValue.ToString())
        ' The date is written as "dd/MM/yyyy" and parsed with the current culture, so the parse
        ' needs a culture that reads the day first.
        Dim fechasorteo As DateTime = DateTime.Parse(dtpfechasorteo.Value.ToString("dd/MM/yyyy") & " " & hora_bloqueo)
        Dim fechaactual As DateTime = DateTime.Now

        ' The server time is used when it parses; otherwise the local clock is used and the window
        ' title shows "C:" plus that time.
        Try
            fechaactual = DateTime.Parse(fecha_del_servidor)
        Catch ex As Exception
            fechaactual = DateTime.Now
            Me.Text = "C:" & fechaactual
        End Try


        ' Compare gives a negative, zero or positive result; an exact match to the cut-off still
        ' counts as open.
        Select Case DateTime.Compare(fechaactual, fechasorteo)
            Case Is < 0
                Return True
            Case Is = 0
                Return True
            Case Is > 0
                Return False
        End Select
    End Function

    Private Sub cbxtiposorteo_KeyDown(sender As Object, e As KeyEventArgs) Handles cbxtiposorteo.KeyDown
        If e.KeyValue = Keys.F10 Then
            venderEImprimir("no")

            ' Marking the key handled keeps F10 from being processed further by the control or the
            ' form.
            e.Handled = True
        End If
    End Sub

    Private Sub dtpfechasorteo_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpfechasorteo.KeyDown
        If e.KeyValue = Keys.F10 Then
            venderEImprimir("no")

            e.Handled = True
        End If

    End Sub


    Private Sub txtcliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcliente.KeyDown
        If e.KeyValue = Keys.F10 Then
            venderEImprimir("no")

            e.Handled = True
        End If
        If e.KeyValue = Keys.Enter Then
            ' Enter moves on to the amount field, following the client name.
            txtmonto.Focus()
            e.Handled = True
        End If
    End Sub

    Private Sub cbxtiposorteo_TextChanged(sender As Object, e As EventArgs) Handles cbxtiposorteo.TextChanged
        ' Binding the combo or picking a draw also changes its text, so focus ends up in the
        ' client name field.
        txtcliente.Focus()
    End Sub

    ''' <summary>
    ''' Runs on a click of PictureBox1. It lists draws whose hora_bloqueo is later than local time
    ''' as 'HH:MM' text; SQLite compares these as strings, which orders correctly only for
    ''' zero-padded 24-hour values.
    ''' </summary>
    Private Sub llenarCbxTipoSorteo() Handles PictureBox1.Click
        Dim valores As New Dictionary(Of String, String)
        Dim consulta As New Dictionary(Of String, String)


        consulta = conexion.trae_valores_dic("select id,descripcion from tipossorteo WHERE hora_bloqueo>strftime('%H:%M', 'now','localtime') order by id")
        For Each par As KeyValuePair(Of String, String) In consulta
            valores.Add(par.Key, par.Value)
        Next
        ' With no open draws the current binding is left as it was and only a message is shown.
        If consulta.Count > 0 Then
            ' A BindingSource over a dictionary exposes KeyValuePair items, so the description is
            ' displayed and the id becomes SelectedValue.
            cbxtiposorteo.DataSource = New BindingSource(valores, Nothing)
            cbxtiposorteo.DisplayMember = "Value"
            cbxtiposorteo.ValueMember = "key"
            ' The selection event ran while the value was still the whole pair; it runs again with the id.
            cbxtiposorteo_SelectedIndexChanged(cbxtiposorteo, EventArgs.Empty)
            lbl_SorteoActual.Text = "Sorteo: " & cbxtiposorteo.Text
            lbl_SorteoActual.Visible = True
        Else
            MessageBox.Show("No hay sorteos disponibles para venta")
        End If

    End Sub
    ''' <summary>
    ''' Binds the same open draws but puts the given id first, so that draw is the one selected.
    ''' Unlike the click overload, it binds even when no draw is open. id must be integer text, or
    ''' literal_entero throws.
    ''' </summary>
    Public Sub llenarCbxTipoSorteo(id As String, descri As String)
        Dim valores As New Dictionary(Of String, String)
        Dim consulta As New Dictionary(Of String, String)
        Dim consulta2 As New Dictionary(Of String, String)

        ' literal_entero reduces id to plain integer digits, so only a number reaches the SQL
        ' text.
        consulta = conexion.trae_valores_dic("select id,descripcion from tipossorteo where hora_bloqueo>strftime('%H:%M', 'now','localtime') AND id=" & literal_entero(id) & " order by id")
        For Each par As KeyValuePair(Of String, String) In consulta
            valores.Add(par.Key, par.Value)
        Next


        ' The remaining open draws follow in id order. Example: open ids 1, 2 and 3 with id "2"
        ' give the order 2, 1, 3.
        consulta2 = conexion.trae_valores_dic("select id,descripcion from tipossorteo where hora_bloqueo>strftime('%H:%M', 'now','localtime') AND id<>" & literal_entero(id) & " order by id")
        For Each par As KeyValuePair(Of String, String) In consulta2
            valores.Add(par.Key, par.Value)
        Next


        cbxtiposorteo.DataSource = New BindingSource(valores, Nothing)
        cbxtiposorteo.DisplayMember = "Value"
        cbxtiposorteo.ValueMember = "key"
        ' The selection event ran while the value was still the whole pair; it runs again with the id.
        cbxtiposorteo_SelectedIndexChanged(cbxtiposorteo, EventArgs.Empty)

    End Sub

    Private Sub dgv_numeros_KeyDown(sender As Object, e As KeyEventArgs) Handles dgv_numeros.KeyDown
        If e.KeyValue = Keys.F10 Then
            venderEImprimir("no")

            e.Handled = True
        End If
    End Sub

    Private Sub txtcliente_TextChanged(sender As Object, e As EventArgs) Handles txtcliente.TextChanged

    End Sub

    Private Sub txtcliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcliente.KeyPress

        ' Only letters, control keys such as Backspace, and separators such as the space survive;
        ' replacing KeyChar drops the typed character.
        If Not Char.IsLetter(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsSeparator(e.KeyChar) Then
            e.KeyChar = ""
        End If


        If e.KeyChar = "'" Then
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' es_reventado and juega_triplex are read after trae_info_sorteo has run. An exception at any
    ''' step skips the steps after it and is only shown in a message box.
    ''' </summary>
    Private Sub cbxtiposorteo_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbxtiposorteo.SelectedIndexChanged
        Try
            lbl_monto_ventas_sorteo.Text = 0
            llenar_dgv_ventas()
            trae_info_sorteo()
            lbl_SorteoActual.Text = "Sorteo: " & cbxtiposorteo.Text
            lbl_SorteoActual.Visible = True
            ' Or evaluates both Equals calls, and a Nothing flag would throw into the Catch below.
            If es_reventado.Equals("S") Or juega_triplex.Equals("S") Then
                GroupBox5.Visible = True
                Venta_tablet_flo.Close()
                datosreventados()

            Else
                txttiposorteo.Visible = False
                dvg_ventas_reventados.Visible = False

                dgvNumerosdos()
                GroupBox5.Visible = False


            End If
        Catch ex As Exception
            MessageBox.Show("Error al cargar el sorteo: " & ex.Message)
        End Try
    End Sub

    Private Sub txtmonto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmonto.KeyPress, txt_montoreven.KeyPress
    End Sub

    Private Sub txtnumero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtnumero.KeyPress
        ' Digits and "*" are always accepted. "+" is accepted only after at least one character
        ' that is not already "+". Example: "12" accepts "+", but "12+" refuses a second one and
        ' an empty field refuses it.
        Dim charsocadenas As String = "*1234567890"
        If txtnumero.Text.Length = 0 Then
            charsocadenas = "*1234567890"
        Else
            If txtnumero.Text.Substring(txtnumero.Text.Length - 1, 1) = "+" Then
            Else
                charsocadenas = "*+1234567890"
            End If
        End If
        If charsocadenas.Contains(e.KeyChar) = False AndAlso Char.IsControl(e.KeyChar) = False Then
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' The whole text of ruta_reportes.txt in the working directory is used as the folder path.
    ''' Reading that file and creating the folder are outside the Try, so their errors reach the
    ''' caller. Lines from all draw types for one draw date go to a single file.
    ''' </summary>
    Private Sub contingencia(texto As String)
        Dim reader As StreamReader
        reader = File.OpenText(Directory.GetCurrentDirectory() & "\ruta_reportes.txt")

        Dim Destino As String
        Destino = reader.ReadToEnd()
        reader.Close()

        If Not Directory.Exists(Destino) Then
            Directory.CreateDirectory(Destino)
            MessageBox.Show("Se ha creado el directorio " & Destino & "  para poder almacenar la información de respaldo")
        End If

        Try
            Dim archivo As String
            archivo = "Sorteo del " & dtpfechasorteo.Value.ToString("dd-MM-yyyy") & ".txt"

            ' The True argument opens the file for appending, so earlier lines for that date are
            ' kept.
            Dim objWriter As New System.IO.StreamWriter(Destino & "\" & archivo, True)
            objWriter.WriteLine(texto)
            objWriter.Close()

        Catch ex As Exception
            MessageBox.Show("Error contingencia: " & ex.Message)
        End Try

    End Sub

    Private Sub pbxlogo_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtmonto_TextChanged(sender As Object, e As EventArgs) Handles txtmonto.TextChanged

    End Sub
    ''' <summary>
    ''' Adds the amount already sold of numero for the selected draw and date (estado 'V') to the
    ''' message label. If the number has rows in numsrestring, it then tests the new amount against
    ''' that number's limit.
    ''' </summary>
    Public Sub buscamontocomprado(numero As String, monto As String)
        If cbxtiposorteo.Text = "" Then
            LblMensajes.Text = "Debe seleccionar tipo de sorteo para consultar la venta del número"
        Else
            Dim numero_sql As String = literal_entero(numero)
            Dim monto_vendido As String
            monto_vendido = conexion.trae_valor("select ifnull(sum(det.monto),0) from ventatiemposenc enc,ventatiemposdet det, tipossorteo tipo	where estado='V'   and  enc.id=det.id  and enc.tiposorteo=tipo.id   and  det.numero=" & numero_sql & "   and tipo.id=" & cbxtiposorteo.SelectedValue.ToString() & " and enc.fechadesorteo='" & dtpfechasorteo.Value.ToString("yyyy-MM-dd") & "'")
            Dim num_restringido As String
            ' sum(numero) falls back to 100 when no row matches, and the code treats a result of
            ' "100" as an unrestricted number.
            num_restringido = conexion.trae_valor("SELECT ifnull(sum(numero),100) from numsrestring where sorteo=" & cbxtiposorteo.SelectedValue.ToString() & " and numero=" & numero_sql)

            ' &= appends, so successive lookups build up in the label. Integer.Parse needs the
            ' stored sum to be whole-number text.
            LblMensajes.Text &= "Ventas Número " & numero & " : ¢" & String.Format("{0:#,##0}", Integer.Parse(monto_vendido)) & Environment.NewLine
            If Not num_restringido.Equals("100") Then
                Dim bloqueado As String
                Dim monto_total_sorteo As Double
                Dim monto_max As Double
                Dim porcentaje_monto As Double
                bloqueado = conexion.trae_valor("SELECT ifnull(bloquear,'N') from numsrestring where sorteo=" & cbxtiposorteo.SelectedValue.ToString() & " and numero=" & numero_sql)

                monto_total_sorteo = conexion.trae_valor("SELECT ifnull(sum(det.monto),0) monto  FROM ventatiemposenc enc,ventatiemposdet det,tipossorteo tipo where enc.id=det.id and enc.tiposorteo=tipo.id and estado='V' and fechadesorteo='" & dtpfechasorteo.Value.ToString("yyyy-MM-dd") & "' and enc.tiposorteo=" & cbxtiposorteo.SelectedValue.ToString)

                monto_max = conexion.trae_valor("select ifnull(max(montopermitido),0) from numsrestring where sorteo=" & cbxtiposorteo.SelectedValue.ToString() & " and numero=" & numero_sql & " limit 1")

                porcentaje_monto = conexion.trae_valor("select ifnull(max(porcentaje),0) from numsrestring where sorteo=" & cbxtiposorteo.SelectedValue.ToString() & " and numero=" & numero_sql & " limit 1")

                Dim monto_max_permitido As Double
                ' A nonzero montopermitido is the limit; otherwise the limit is porcentaje percent
                ' of the whole draw's sales. Example: draw sales 50,000 with porcentaje 10 give
                ' 5,000. Sold 4,000 plus a new 2,000 makes 6,000, which is over the limit.
                If monto_max = 0 Then
                    monto_max_permitido = porcentaje_monto * monto_total_sorteo / 100
                Else
                    monto_max_permitido = monto_max
                End If

                If CDbl(monto_vendido) + CDbl(monto) > monto_max_permitido Then
                    ' Going over the limit has an effect only when bloquear is 'S'. The message
                    ' then shows the remaining room (1,000 in the example above), and every grid
                    ' row holding that number in its first column is removed.
                    If bloqueado.Equals("S") Then
                        MessageBox.Show("El numero " & numero & " está bloqueado, solo se permite vender " & (monto_max_permitido - monto_vendido).ToString)
                        ' Walking backwards keeps each removal from shifting the indices of rows
                        ' not yet checked.
                        For i As Integer = dgv_numeros.RowCount - 1 To 0 Step -1
                            If dgv_numeros.Item(0, i).Value = numero Then
                                dgv_numeros.Rows.RemoveAt(i)
                            End If
                        Next
                    End If


                End If

            End If

            ' Focus returns to whichever field primeronums says is entered first.
            If primeronums.Equals("si") Then
                txtnumero.Focus()
            Else
                txtmonto.Focus()
            End If
        End If
    End Sub
    Private Sub txtnumero_TextChanged(sender As Object, e As EventArgs) Handles txtnumero.TextChanged
        If txtnumero.Text.Length > 0 Then
            ' A leading "*", which txtnumero_KeyPress always allows, acts as a sell shortcut; the
            ' field is cleared afterwards so the "*" is not kept.
            If txtnumero.Text.Substring(0, 1) = "*" Then
                venderEImprimir("no")
                txtnumero.Clear()
            End If
        End If
    End Sub

    Private Sub chckbxMismoMonto_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub dgv_numeros_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_numeros.CellContentClick

    End Sub

    ''' <summary>
    ''' Text that is not an integer leaves the formatted label unchanged.
    ''' </summary>
    Private Sub lbltotalapagar_TextChanged(sender As Object, e As EventArgs) Handles lbltotalapagar.TextChanged
        Try
            ' Example: "12500" becomes "₡12,500" when the current culture groups with commas; the
            ' group symbol comes from the current culture.
            lbltotalapagarformateado.Text = "₡" & String.Format("{0:#,##0}", Integer.Parse(lbltotalapagar.Text))

        Catch ex As Exception

        End Try
    End Sub
    Function trae_separador() As String
        ' Returns the current culture's decimal separator, such as "." or ",".
        Return System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Function

    Private Function literal_entero(valor As String) As String
        ' Parses with the invariant culture, so surrounding spaces and a sign are accepted and
        ' "007" becomes "7". Text that is not an integer throws FormatException, and a value past
        ' the Long range throws OverflowException.
        Return Long.Parse(valor, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        anular_papel.Show()
    End Sub

    Private Sub txtmonto_Enter(sender As Object, e As EventArgs) Handles txtmonto.Enter
        ' Records that the amount field was the last of the two fields to get focus.
        enfocus = "monto"
    End Sub

    Private Sub txtnumero_Enter(sender As Object, e As EventArgs) Handles txtnumero.Enter
        ' Records that the number field was the last of the two fields to get focus.
        enfocus = "numero"
    End Sub


    Private Sub tecmenos_Click(sender As Object, e As EventArgs) Handles tecmenos.Click
        Try
            ' With no current row the removal throws, and the empty Catch turns that into doing
            ' nothing.
            dgv_numeros.Rows.Remove(dgv_numeros.CurrentRow)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub venderrangos_Click(sender As Object, e As EventArgs) Handles venderrangos.Click
        opcionesventas.Show()
        ' Option 1 is range selling, with two two-character "Desde"/"Hasta" fields.
        opcionesventas.opcion = 1
        opcionesventas.Label1.Text = "Desde:"
        opcionesventas.Label2.Text = "Hasta:"
        opcionesventas.txtmonto.Focus()
        opcionesventas.TextBox1.MaxLength = 2
        opcionesventas.TextBox2.MaxLength = 2
        opcionesventas.TopMost = True
    End Sub

    Private Sub OpcionesToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub venderterminaciones_Click(sender As Object, e As EventArgs) Handles venderterminaciones.Click
        opcionesventas.Show()
        ' Option 2 is selling by ending digit, with a single one-character field and the second
        ' field hidden.
        opcionesventas.opcion = 2
        opcionesventas.Label1.Text = "Terminación:"
        opcionesventas.Label2.Visible = False
        opcionesventas.TextBox2.Visible = False
        opcionesventas.txtmonto.Focus()
        opcionesventas.TextBox1.MaxLength = 1
        opcionesventas.TextBox2.MaxLength = 2
        opcionesventas.TopMost = True
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Reimprimir_ultimo_papel()

    End Sub

    ''' <summary>
    ''' PrintPage is wired to Reimprimirpagina before Print, so that handler draws the page. The
    ''' printer name comes from the 'nombre_impre' row of configuracion. Errors raised by Print are
    ''' shown in a message box instead of reaching the caller.
    ''' </summary>
    Public Sub Reimprimir_ultimo_papel()
        Dim pDoc As PrintDocument
        pDoc = New PrintDocument
        AddHandler pDoc.PrintPage, AddressOf Reimprimirpagina

        Dim nombre_impresora As String

        nombre_impresora = conexion.trae_valor("select parametros from configuracion where descripcion='nombre_impre'")
        pDoc.PrinterSettings.PrinterName = nombre_impresora

        Try

            pDoc.Print()


        Catch ex As Exception


            MessageBox.Show("error en Reimprimir_ultimo_papel: " & ex.Message)

        End Try

    End Sub
End Class
