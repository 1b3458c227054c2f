Imports OfficeOpenXml
Imports SistemaTiempos

''' <summary>
''' Drives the program's forms through their buttons and text boxes, using the default instances
''' from My.Forms.
''' </summary>
Public Class FormulariosTests
    <Fact>
    Public Sub Rango_y_terminacion_llegan_a_la_lista_por_opcionesventas()
        Entorno.Preparar()
        Dim frm = Ventana()
        ' venderrangos opens opcionesventas; the default instance fetched after the click is the
        ' form it showed.
        frm.venderrangos.PerformClick()
        Dim opciones As opcionesventas = Global.SistemaTiempos.My.MyProject.Forms.opcionesventas
        opciones.TextBox1.Text = "10"
        opciones.TextBox2.Text = "12"
        opciones.txtmonto.Text = "100"
        ' With 10 and 12 in range mode, btn_aplicar_Click adds 10, 11 and 12 at 100 each and
        ' closes the form.
        opciones.btn_aplicar.PerformClick()
        frm.venderterminaciones.PerformClick()
        ' The closed form was disposed, so this fetches a new default instance for the
        ' ending-digit mode.
        opciones = Global.SistemaTiempos.My.MyProject.Forms.opcionesventas
        Assert.False(opciones.TextBox2.Visible)
        opciones.TextBox1.Text = "5"
        ' txtmonto is empty in the new instance, so btn_aplicar warns and adds nothing.
        Dim textos = Mensajes(Sub() opciones.btn_aplicar.PerformClick())
        Assert.Equal({"Debe completar los números y el monto."}, textos.ToArray())
        opciones.txtmonto.Text = "200"
        ' Ending digit 5 keeps each i with i Mod 10 = 5: 05, 15 up to 95, ten rows at 200.
        opciones.btn_aplicar.PerformClick()
        Assert.Equal({"10:100", "11:100", "12:100", "05:200", "15:200", "25:200", "35:200", "45:200", "55:200", "65:200", "75:200", "85:200", "95:200"}, Filas(frm))
        ' 3 × 100 + 10 × 200 = 2300.
        Assert.Equal("2300", frm.lbltotalapagar.Text)
    End Sub

    ''' <summary>
    ''' AES round trip between the program's encryptar and the test's Descifrar.
    ''' </summary>
    <Fact>
    Public Sub Encryptar_da_base64_que_aes_con_la_misma_clave_devuelve()
        Dim texto = "Contado" & Environment.NewLine & "500X07 ñ"
        ' Descifrar uses the key and vector AESCipher.crypto holds and decodes UTF-8, so the ñ and
        ' the line break check that such text comes back unchanged.
        Dim cifrado = AESCipher.crypto.encryptar(texto)
        Assert.NotEqual(texto, cifrado)
        Assert.Equal(texto, Descifrar(cifrado))
    End Sub

    ''' <summary>
    ''' Reads a sheet made here through procesa_numeros as the "Envios QR-EXCEL" menu opens it.
    ''' </summary>
    Private Function Procesar(tipo As String, llenar As Action(Of ExcelWorksheet)) As List(Of String)
        ' Each call starts a new folder and database and drops the forms left open, so Resultado
        ' never sees the window of an earlier call.
        Entorno.Preparar()
        Dim archivo = Path.Combine(Carpeta, "apuestas.xlsx")
        ' EPPlus writes the sheet to disk; procesa_numeros reads it back from ruta.
        Using paquete As New ExcelPackage(New FileInfo(archivo))
            llenar(paquete.Workbook.Worksheets.Add("Hoja1"))
            paquete.Save()
        End Using
        Dim frm As New procesa_numeros With {.ruta = archivo, .archivo = "apuestas.xlsx", .tipo_excel = tipo, .negocio = "Bazar", .sorteo = "Noche"}
        ' The sheet is expected to be processed when the form shows, so Show runs inside Mensajes
        ' to catch any error box; DoEvents lets the load finish.
        Return Mensajes(Sub()
                            frm.Show()
                            Application.DoEvents()
                        End Sub)
    End Function

    Private Function Resultado() As resultado_procesa_excel
        ' Nothing when no result window opened; SingleOrDefault throws if more than one is open.
        Return Application.OpenForms.OfType(Of resultado_procesa_excel)().SingleOrDefault()
    End Function

    <Fact>
    Public Sub Excel_simple_da_el_total_y_el_texto_del_qr()
        ' Rows 2 to 101 hold numbers 00 to 99 in column A, as fila − 2, with amounts in column B:
        ' row 9 is number 7 with 500, row 17 is number 15 with 300.
        Dim textos = Procesar("simple", Sub(hoja)
                                            For fila = 2 To 101
                                                hoja.Cells(fila, 1).Value = fila - 2
                                                hoja.Cells(fila, 2).Value = If(fila = 9, 500, If(fila = 17, 300, 0))
                                            Next
                                        End Sub)
        Assert.Empty(textos)
        ' Zero amounts are left out: business, draw, one line per bet as amount X number, then the
        ' total 500 + 300 = 800.
        Dim esperado = "Bazar" & Environment.NewLine & "Noche" & Environment.NewLine & "500X07" & Environment.NewLine & "300X15" & Environment.NewLine & "Monto Total: 800"
        Assert.Equal("Bazar" & Environment.NewLine & "Total a Pagar 800", Resultado().lbl_total.Text)
        ' datos is the same text encrypted and is what the QR code holds; txt_datos shows it
        ' plain.
        Assert.Equal(esperado, Descifrar(Resultado().datos))
        Assert.Equal(esperado, Resultado().txt_datos.Text)
        Assert.NotNull(Resultado().pbx_qr.Image)
        ' A sparse sheet with only rows 2 and 4 filled is expected to give the same total with no
        ' error for the empty rows.
        textos = Procesar("simple", Sub(hoja)
                                        hoja.Cells(2, 1).Value = 7
                                        hoja.Cells(2, 2).Value = 500
                                        hoja.Cells(4, 1).Value = 15
                                        hoja.Cells(4, 2).Value = 300
                                    End Sub)
        Assert.Empty(textos)
        Assert.Equal("Bazar" & Environment.NewLine & "Total a Pagar 800", Resultado().lbl_total.Text)
    End Sub

    <Fact>
    Public Sub Excel_3_columnas_lee_los_tres_pares()
        ' Three number and amount column pairs (A-B, C-D, E-F) from row 5; pair p holds numbers
        ' from 34p, the third stopping at row 36 so it runs 68 to 99.
        Dim textos = Procesar("3columnas", Sub(hoja)
                                               For fila = 5 To 38
                                                   For par = 0 To 2
                                                       If par < 2 OrElse fila <= 36 Then
                                                           hoja.Cells(fila, 2 * par + 1).Value = par * 34 + fila - 5
                                                           ' Only row 5 has amounts: 100, 200 and 300 for
                                                           ' numbers 00, 34 and 68.
                                                           hoja.Cells(fila, 2 * par + 2).Value = If(fila = 5, 100 * (par + 1), 0)
                                                       End If
                                                   Next
                                               Next
                                           End Sub)
        Assert.Empty(textos)
        Assert.Equal("Bazar" & Environment.NewLine & "Total a Pagar 600", Resultado().lbl_total.Text)
        ' Unlike the simple sheet, this text is expected to end with a line break and have no
        ' total line.
        Assert.Equal(String.Join(Environment.NewLine, {"Bazar", "Noche", "100X00", "200X34", "300X68", ""}), Descifrar(Resultado().datos))
        ' One bet per pair, each on its own row 5, 6 or 7, and the same total of 600.
        textos = Procesar("3columnas", Sub(hoja)
                                           For par = 0 To 2
                                               hoja.Cells(5 + par, 2 * par + 1).Value = par * 34
                                               hoja.Cells(5 + par, 2 * par + 2).Value = 100 * (par + 1)
                                           Next
                                       End Sub)
        Assert.Empty(textos)
        Assert.Equal("Bazar" & Environment.NewLine & "Total a Pagar 600", Resultado().lbl_total.Text)
    End Sub

    <Fact>
    Public Sub Excel_con_un_numero_mayor_a_99_lista_la_fila_y_no_abre_resultado()
        Dim textos = Procesar("simple", Sub(hoja)
                                            For fila = 2 To 101
                                                ' Row 5 holds 120, outside 00-99, with 400; the
                                                ' message names it as amount X number and no result
                                                ' window opens.
                                                hoja.Cells(fila, 1).Value = If(fila = 5, 120, fila - 2)
                                                hoja.Cells(fila, 2).Value = If(fila = 5, 400, 0)
                                            Next
                                        End Sub)
        Assert.Equal({"Errores en el archivo: " & Environment.NewLine & "no se puede procesar 400 X 120" & Environment.NewLine}, textos.ToArray())
        Assert.Null(Resultado())
    End Sub

    <Fact>
    Public Sub Texto_de_whatsapp_agrega_sus_numeros()
        Entorno.Preparar()
        Dim frm = Ventana()
        ' Button8 opens copiar_de_whatsapp; DoEvents lets it finish showing before its box is
        ' filled.
        frm.Button8.PerformClick()
        Dim whatsapp As copiar_de_whatsapp = Global.SistemaTiempos.My.MyProject.Forms.copiar_de_whatsapp
        Application.DoEvents()
        whatsapp.txt_whatsapp.Text = "12 34 de 500 term x de 100"
        ' A text with "term x" is expected to give one message and add no rows.
        Assert.Single(Mensajes(Sub() whatsapp.btn_txt.PerformClick()))
        Assert.Empty(Filas(frm))
        ' "numbers de amount" gives one row per number at that amount, 2 × 500 = 1000.
        whatsapp.txt_whatsapp.Text = "12 34 de 500"
        whatsapp.btn_txt.PerformClick()
        Assert.Equal({"12:500", "34:500"}, Filas(frm))
        Assert.Equal("1000", frm.lbltotalapagar.Text)
    End Sub

    <Fact>
    Public Sub Texto_qr_abre_una_ventana_nueva_con_sus_filas_sorteo_y_total()
        Entorno.Preparar()
        Dim qr As QRBSA = Global.SistemaTiempos.My.MyProject.Forms.QRBSA
        qr.Show()
        ' The QR text is 100 six-character fields, one per number 00-99, then a tail; only fields
        ' 7 and 15 are set, and the test expects rows 07:500 and 15:300.
        Dim campos = Enumerable.Repeat("000000", 100).ToArray()
        campos(7) = "0001F4"
        campos(15) = "00012C"
        qr.txt_procesar.Text = String.Concat(campos) & "1512202608000215122026"
        qr.btn_procesar.PerformClick()
        ' Processing opens a new Venta_Tablet; Single fails unless exactly one is open, which
        ' Preparar's clean start allows.
        Dim nueva = Application.OpenForms.OfType(Of Venta_Tablet)().Single()
        Assert.Equal({"07:500", "15:300"}, Filas(nueva))
        Assert.Equal("Noche", nueva.cbxtiposorteo.Text)
        Assert.Equal("800", nueva.lbltotalapagar.Text)
        ' The QR window is expected to hide itself after processing.
        Assert.False(qr.Visible)
    End Sub

    <Fact>
    Public Sub Reimprimir_manda_el_ultimo_tiquete_a_la_impresora()
        Entorno.Preparar()
        Dim frm = Ventana()
        frm.agregar_numeros("07", "500", "0")
        frm.btnpagareimprimir.PerformClick()
        ' nombre_impre is PDF in the test database, so the reprint is expected as a new file in
        ' the user's PDF folder; the count is taken first.
        Dim carpeta_pdf = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(carpeta_pdf)
        Dim antes = Directory.GetFiles(carpeta_pdf).Length
        Assert.Empty(Mensajes(Sub() frm.Button4.PerformClick()))
        ' The file may appear after the click returns, so this polls every 200 ms for up to 30
        ' seconds.
        Dim limite = DateTime.Now.AddSeconds(30)
        While Directory.GetFiles(carpeta_pdf).Length = antes AndAlso DateTime.Now < limite
            Threading.Thread.Sleep(200)
        End While
        Assert.Equal(antes + 1, Directory.GetFiles(carpeta_pdf).Length)
    End Sub

    <Fact>
    Public Sub Rutas_de_base_de_datos_y_reportes_se_guardan_en_sus_archivos()
        Entorno.Preparar()
        Dim ruta_bd As Config_ruta = Global.SistemaTiempos.My.MyProject.Forms.Config_ruta
        ruta_bd.Show()
        ' Config_ruta shows the content of ruta_BD.txt that Preparar wrote.
        Assert.Equal(Path.Combine(Carpeta, "tiempos.db"), ruta_bd.txt_ruta.Text)
        ruta_bd.txt_ruta.Text = "otra.db"
        ' Saving is expected to write the text box as the whole file; the relative path resolves
        ' in Carpeta, the current directory.
        ruta_bd.Button1.PerformClick()
        Assert.Equal("otra.db", File.ReadAllText("ruta_BD.txt"))
        Dim ruta_reportes As conf_ubic_repor = Global.SistemaTiempos.My.MyProject.Forms.conf_ubic_repor
        ruta_reportes.Show()
        Assert.Equal(Path.Combine(Carpeta, "respaldos"), ruta_reportes.txt_ruta.Text)
        ruta_reportes.txt_ruta.Text = "copias"
        ruta_reportes.Button1.PerformClick()
        Assert.Equal("copias", File.ReadAllText("ruta_reportes.txt"))
    End Sub
End Class
