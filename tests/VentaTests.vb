Imports SistemaTiempos

''' <summary>
''' Sale window behaviour on the draw-3 window from Ventana, checked through its grid, labels,
''' message boxes and database rows.
''' </summary>
Public Class VentaTests
    <Fact>
    Public Sub Monto_Enter_y_dos_numeros_con_mas_dan_dos_filas_y_el_total()
        Entorno.Preparar()
        Dim frm = Ventana()
        frm.txtmonto.Text = "500"
        ' Tecla calls OnKeyDown directly; Enter on the amount is expected to move focus to the
        ' number box.
        Tecla(frm.txtmonto, Keys.Enter)
        Assert.True(frm.txtnumero.Focused)
        ' "07+15" sells both numbers at the typed amount: two rows, 2 × 500 = 1000, and the box
        ' cleared.
        frm.txtnumero.Text = "07+15"
        Tecla(frm.txtnumero, Keys.Enter)
        Assert.Equal({"07:500", "15:500"}, Filas(frm))
        Assert.Equal("1000", frm.lbltotalapagar.Text)
        Assert.Equal("", frm.txtnumero.Text)
        ' An empty number adds nothing and says so.
        Tecla(frm.txtnumero, Keys.Enter)
        Assert.Equal(2, frm.dgv_numeros.RowCount)
        Assert.Equal("Debe ingresar el monto y el número.", frm.LblMensajes.Text)
        ' "X" takes the current row out.
        frm.dgv_numeros.CurrentCell = frm.dgv_numeros.Rows(0).Cells(0)
        frm.tecmenos.PerformClick()
        Assert.Equal({"15:500"}, Filas(frm))
    End Sub

    <Fact>
    Public Sub Gallo_tapado_agrega_un_numero_al_azar_con_el_monto()
        Entorno.Preparar()
        Dim frm = Ventana()
        ' Without an amount nothing is added and the label asks for one.
        frm.btn_gallo_tapado.PerformClick()
        Assert.Equal("Ingrese el monto.", frm.LblMensajes.Text)
        frm.txtmonto.Text = "200"
        frm.btn_gallo_tapado.PerformClick()
        Dim fila = Assert.Single(Filas(frm))
        ' The number is random, so only its two-digit form and the amount are checked.
        Assert.Matches("^[0-9]{2}:200$", fila)
    End Sub

    <Fact>
    Public Sub Consulta_no_ganador_dice_lo_vendido_del_numero()
        Entorno.Preparar()
        ' Ticket 2 is in state A, the state annulment sets, so only the 1500 of ticket 1 is
        ' expected for 07.
        Sql("insert into ventatiemposenc(id, tiposorteo, fechadesorteo, estado, total) values(1, 3, date('now','localtime'), 'V', 1500), (2, 3, date('now','localtime'), 'A', 900)")
        Sql("insert into ventatiemposdet values(1, 7, 1500, 0), (2, 7, 900, 0)")
        Dim frm = Ventana()
        frm.LblMensajes.Text = ""
        frm.txtnumero.Text = "07"
        frm.Button2.PerformClick()
        ' Built with the same format as the label, so the thousands separator matches the current
        ' culture.
        Assert.Equal("Ventas Número 07 : ¢" & String.Format("{0:#,##0}", 1500) & Environment.NewLine, frm.LblMensajes.Text)
    End Sub

    <Fact>
    Public Sub Numero_restringido_bloqueado_sale_de_la_lista_y_el_no_bloqueado_queda()
        Entorno.Preparar()
        Sql("insert into ventatiemposenc(id, tiposorteo, fechadesorteo, estado, total) values(1, 3, date('now','localtime'), 'V', 1000)")
        Sql("insert into ventatiemposdet values(1, 44, 500, 0), (1, 55, 500, 0)")
        ' 44 and 55 each have 500 sold against 1000 in numsrestring; only 44 is marked S.
        Sql("insert into numsrestring values(3, 44, 1000, 0, 'S'), (3, 55, 1000, 0, 'N')")
        Dim frm = Ventana()
        Dim textos = Mensajes(Sub()
                                  frm.agregar_numeros("44", "600", "0")
                                  frm.agregar_numeros("55", "600", "0")
                                  ' 600 on 44 is more than the 1000 − 500 = 500 left and is
                                  ' refused with a message; 55 is marked N, so its 600 stays; 400
                                  ' on 44 fits.
                                  frm.agregar_numeros("44", "400", "0")
                              End Sub)
        Assert.Equal({"55:600", "44:400"}, Filas(frm))
        Assert.Equal("1000", frm.lbltotalapagar.Text)
        Assert.Equal({"El numero 44 está bloqueado, solo se permite vender 500"}, textos.ToArray())
    End Sub

    <Fact>
    Public Sub F10_guarda_la_venta_con_sus_lineas_y_respaldo_y_limpia_la_lista()
        Entorno.Preparar()
        Dim frm = Ventana()
        ' The unpadded 7 is expected to be saved and shown as 07.
        frm.agregar_numeros("7", "500", "0")
        frm.agregar_numeros("15", "300", "0")
        frm.btnpagareimprimir.PerformClick()
        ' The database starts with no sales, so max(id) is the ticket just saved.
        Dim papel As String = Sql("select max(id) from ventatiemposenc")
        Assert.Equal("3|Contado|V|800", Sql("select tiposorteo || '|' || cliente || '|' || estado || '|' || total from ventatiemposenc where fechadesorteo=date('now','localtime')"))
        Assert.Equal("07:500,15:300", Sql("select group_concat(printf('%02d:%d', numero, monto)) from ventatiemposdet where id=" & papel))
        Assert.Equal(0, frm.dgv_numeros.RowCount)
        ' Row 7 of the sales grid holds the amount sold on 07.
        Assert.Equal("500", frm.dgv_ventas_sorteo.Rows(7).Cells(1).Value)
        Assert.Equal("800", frm.lbl_monto_ventas_sorteo.Text)
        Assert.Contains("Tiquete N° " & papel, frm.LblMensajes.Text)
        ' The backup is a text file per draw date in the reports folder, one line per ticket with
        ' its parts joined by " | ".
        Dim respaldo = File.ReadAllText(Path.Combine(Carpeta, "respaldos", "Sorteo del " & Date.Today.ToString("dd-MM-yyyy") & ".txt"))
        Assert.Equal("Tiquete N° " & papel & " | Sorteo: Noche | Fecha: " & Date.Today.ToString("yyyy-MM-dd") & " | Cliente: Contado | 07   ₡500 | 15   ₡300 | Total: ₡800" & Environment.NewLine, respaldo)
    End Sub

    <Fact>
    Public Sub Imagen_vende_y_guarda_la_imagen_del_tiquete()
        Entorno.Preparar()
        Dim frm = Ventana()
        frm.chk_imprimir.Checked = False
        frm.agregar_numeros("07", "500", "0")
        frm.btnpagareimagen.PerformClick()
        Dim papel As String = Sql("select max(id) from ventatiemposenc")
        Assert.Equal("500", Sql("select total from ventatiemposenc where id=" & papel))
        ' With printing off, the image button is expected to save a PNG named by the ticket number
        ' in the reports folder, the size of the preview.
        Assert.True(File.Exists(Path.Combine(Carpeta, "respaldos", "Tiquete " & papel & ".png")))
        Assert.Equal(frm.pbx_imagen_papel.Image.Size, Image.FromFile(Path.Combine(Carpeta, "respaldos", "Tiquete " & papel & ".png")).Size)
        ' Copiar Tiquete puts the same ticket lines on the clipboard.
        frm.Button3.PerformClick()
        Assert.Equal("Tiquete N° " & papel & "|Sorteo: Noche|Fecha: " & Date.Today.ToString("yyyy-MM-dd") & "|Cliente: Contado|07   ₡500|Total: ₡500", Clipboard.GetText().Replace(Environment.NewLine, "|"))
    End Sub

    <Fact>
    Public Sub Venta_rechazada_despues_del_cierre_del_sorteo()
        Entorno.Preparar()
        Dim frm = Ventana()
        ' Yesterday's draw is past its lock, so F10 is expected to refuse the sale, save nothing
        ' and keep the row.
        frm.dtpfechasorteo.Value = Date.Today.AddDays(-1)
        frm.agregar_numeros("07", "500", "0")
        Dim textos = Mensajes(Sub() Tecla(frm.txtmonto, Keys.F10))
        Assert.Equal({"El sorteo ha sido bloqueado para esta fecha/hora."}, textos.ToArray())
        Assert.Equal("0", Sql("select count(*) from ventatiemposenc"))
        Assert.Equal(1, frm.dgv_numeros.RowCount)
    End Sub

    <Fact>
    Public Sub Anular_apuesta_saca_el_tiquete_de_las_ventas()
        Entorno.Preparar()
        Dim frm = Ventana()
        frm.agregar_numeros("07", "500", "0")
        frm.btnpagareimprimir.PerformClick()
        Dim papel As String = Sql("select max(id) from ventatiemposenc")
        ' Button1 opens anular_papel; btn_copia annuls the ticket number typed in its txtmonto.
        frm.Button1.PerformClick()
        Dim anular As anular_papel = Global.SistemaTiempos.My.MyProject.Forms.anular_papel
        anular.txtmonto.Text = papel
        Dim textos = Mensajes(Sub()
                                  anular.btn_copia.PerformClick()
                                  ' The second press finds no sold ticket with that number, since
                                  ' it is already in state A.
                                  anular.btn_copia.PerformClick()
                              End Sub)
        Assert.Equal({"Tiquete " & papel & " anulado.", "No se encontró un tiquete vendido con el número " & papel & "."}, textos.ToArray())
        Assert.Equal("A", Sql("select estado from ventatiemposenc where id=" & papel))
        ' Annulment also takes the 500 out of the window's sales grid and total.
        Assert.Equal("0", frm.dgv_ventas_sorteo.Rows(7).Cells(1).Value)
        Assert.Equal("0", frm.lbl_monto_ventas_sorteo.Text)
    End Sub

    <Fact>
    Public Sub Sorteo_reventado_lleva_el_monto_reventado_a_su_cuadro()
        Entorno.Preparar()
        ' Draw 4 adds the reventado amount box, and Enter on the amount goes to it instead of the
        ' number.
        Dim frm = Ventana("4")
        frm.txtmonto.Text = "1000"
        Tecla(frm.txtmonto, Keys.Enter)
        Assert.True(frm.txt_montoreven.Focused)
        frm.txt_montoreven.Text = "200"
        frm.txtnumero.Text = "25"
        Tecla(frm.txtnumero, Keys.Enter)
        ' The total counts both amounts: 1000 + 200 = 1200.
        Assert.Equal("1200", frm.lbltotalapagar.Text)
        frm.btnpagareimprimir.PerformClick()
        Assert.Equal("25:1000:200", Sql("select numero || ':' || monto || ':' || monto_reventado from ventatiemposdet"))
        Assert.True(frm.dvg_ventas_reventados.Visible)
        ' Row 0 of the reventado grid holds numbers 00, 25, 50 and 75, each followed by its amount
        ' and reventado amount.
        Assert.Equal({"00", "0", "0", "25", "1000", "200", "50", "0", "0", "75", "0", "0"}, frm.dvg_ventas_reventados.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray())
        Assert.Equal("200", frm.total_monto_reventado.Text)
        ' A plain draw takes the bet grid back to number and amount.
        frm.cbxtiposorteo.SelectedValue = "3"
        Assert.Equal(2, frm.dgv_numeros.ColumnCount)
        Assert.False(frm.dvg_ventas_reventados.Visible)
    End Sub
End Class
