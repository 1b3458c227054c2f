Imports System.Drawing.Printing
Imports System.IO

''' <summary>
''' The sales members of Venta_Tablet: the bet grid, the draw's sales grids and the tickets, all
''' against the local database.
''' </summary>
Partial Public Class Venta_Tablet

    Private Sub Venta_Tablet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        conexion.conectar()
        ' QRBSA fills the combo of a new window before showing it; that choice is kept.
        If cbxtiposorteo.Items.Count = 0 Then llenarCbxTipoSorteo()
    End Sub

    Private Sub Venta_Tablet_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        conexion.cerrar()
    End Sub

    ''' <summary>
    ''' Adds a row with the number padded to two digits, plus the reventado amount when the grid
    ''' has its third column; buscamontocomprado may take the row out again.
    ''' </summary>
    Public Sub agregar_numeros(numero As String, monto As String, monto_reventado As String)
        numero = numero.Trim().PadLeft(2, "0"c)
        If dgv_numeros.ColumnCount > 2 Then
            dgv_numeros.Rows.Add(numero, monto, monto_reventado)
        Else
            dgv_numeros.Rows.Add(numero, monto)
        End If
        buscamontocomprado(numero, monto)
        lbltotalapagar.Text = traetotalmonto()
    End Sub

    ''' <summary>
    ''' The sum of every amount in the grid, reventado amounts included, as a whole number.
    ''' </summary>
    Public Function traetotalmonto() As String
        Dim total As Long = 0
        For Each fila As DataGridViewRow In dgv_numeros.Rows
            For columna As Integer = 1 To dgv_numeros.ColumnCount - 1
                total += CLng(Val(Convert.ToString(fila.Cells(columna).Value)))
            Next
        Next
        Return total.ToString()
    End Function

    Private Sub trae_info_sorteo()
        es_reventado = conexion.trae_valor("select ifnull(es_reventado,'N') from tipossorteo where id=@p0", cbxtiposorteo.SelectedValue.ToString())
        juega_triplex = conexion.trae_valor("select ifnull(juega_triplex,'N') from tipossorteo where id=@p0", cbxtiposorteo.SelectedValue.ToString())
    End Sub

    Public Sub llenar_dgv_ventas() Handles lbl_monto_ventas_sorteo.Click
        lbl_monto_ventas_sorteo.Text = llenar_cuadro(dgv_ventas_sorteo, "monto")(0).ToString()
    End Sub

    Private Sub datosreventados()
        dvg_ventas_reventados.Visible = True
        total_monto_reventado.Text = llenar_cuadro(dvg_ventas_reventados, "monto", "monto_reventado")(1).ToString()
        If dgv_numeros.ColumnCount = 2 Then dgv_numeros.Columns.Add("Reventado", "Revent.")
    End Sub

    Private Sub dgvNumerosdos()
        If dgv_numeros.ColumnCount > 2 Then dgv_numeros.Columns.RemoveAt(2)
    End Sub

    ''' <summary>
    ''' Fills 25 rows of four blocks, numbers 00-24, 25-49, 50-74 and 75-99: each block is the
    ''' number and then the sold sum (estado 'V') of each given column for the selected draw and
    ''' date. Returns the sums of those columns.
    ''' </summary>
    Private Function llenar_cuadro(cuadro As DataGridView, ParamArray columnas() As String) As Long()
        Dim ventas As New List(Of Dictionary(Of String, String))
        For Each columna As String In columnas
            ventas.Add(conexion.trae_valores_dic("select det.numero, sum(det." & columna & ") from ventatiemposenc enc, ventatiemposdet det where enc.id=det.id and enc.estado='V' and enc.tiposorteo=@p0 and enc.fechadesorteo=@p1 group by det.numero", cbxtiposorteo.SelectedValue.ToString(), dtpfechasorteo.Value.ToString("yyyy-MM-dd")))
        Next
        Dim sumas(columnas.Length - 1) As Long
        cuadro.Rows.Clear()
        For fila As Integer = 0 To 24
            Dim celdas As New List(Of Object)
            For numero As Integer = fila To 99 Step 25
                celdas.Add(numero.ToString("00"))
                For c As Integer = 0 To columnas.Length - 1
                    Dim monto As String = Nothing
                    If Not ventas(c).TryGetValue(numero.ToString(), monto) Then monto = "0"
                    celdas.Add(monto)
                    sumas(c) += CLng(monto)
                Next
            Next
            cuadro.Rows.Add(celdas.ToArray())
        Next
        Return sumas
    End Function

    ''' <summary>
    ''' Stores the sale and its lines in one transaction, keeps its number in papelito, writes the
    ''' backup line and then makes the ticket image (crea_imagen "si") or prints the ticket. On an
    ''' error nothing is stored and the grid is kept.
    ''' </summary>
    Public Sub llamar_async_insertarventas_web(crea_imagen As String)
        Try
            conexion.ejecutar("begin")
            conexion.ejecutar("insert into ventatiemposenc(tiposorteo, fechadesorteo, cliente, fecha, estado, total) values(@p0, @p1, @p2, @p3, 'V', @p4)", cbxtiposorteo.SelectedValue.ToString(), dtpfechasorteo.Value.ToString("yyyy-MM-dd"), Trim(txtcliente.Text), DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), traetotalmonto())
            papelito = CInt(conexion.trae_valor("select last_insert_rowid()"))
            For Each fila As DataGridViewRow In dgv_numeros.Rows
                conexion.ejecutar("insert into ventatiemposdet(id, numero, monto, monto_reventado) values(@p0, @p1, @p2, @p3)", papelito, fila.Cells(0).Value, fila.Cells(1).Value, If(dgv_numeros.ColumnCount > 2, Val(Convert.ToString(fila.Cells(2).Value)), 0))
            Next
            conexion.ejecutar("commit")
        Catch ex As Exception
            Try
                conexion.ejecutar("rollback")
            Catch
            End Try
            MessageBox.Show("Error al guardar la venta: " & ex.Message)
            Return
        End Try
        contingencia(String.Join(" | ", lineas_papel()))
        If crea_imagen = "si" Then
            crear_imagen_papel()
        ElseIf Not chk_imprimir.Checked Then
            Reimprimir_ultimo_papel()
        End If
        dgv_numeros.Rows.Clear()
        lbltotalapagar.Text = "0"
        LblMensajes.Text = "Tiquete N° " & papelito & " vendido." & Environment.NewLine
        cbxtiposorteo_SelectedIndexChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' A sold ticket of that number leaves state 'V' and its amounts leave the sales grids.
    ''' </summary>
    Public Sub llamar_async_anular_web(numero As String)
        Dim anulados As Integer = conexion.ejecutar("update ventatiemposenc set estado='A' where id=@p0 and estado='V'", numero)
        cbxtiposorteo_SelectedIndexChanged(Me, EventArgs.Empty)
        If anulados > 0 Then
            MessageBox.Show("Tiquete " & numero & " anulado.")
        Else
            MessageBox.Show("No se encontró un tiquete vendido con el número " & numero & ".")
        End If
    End Sub

    ''' <summary>
    ''' The last ticket (papelito) as the lines that the page, the image and the copy show.
    ''' </summary>
    Private Function lineas_papel() As List(Of String)
        Dim lineas As New List(Of String) From {"Tiquete N° " & papelito}
        lineas.AddRange(conexion.trae_valor("select 'Sorteo: ' || tipo.descripcion || char(10) || 'Fecha: ' || enc.fechadesorteo || char(10) || 'Cliente: ' || enc.cliente from ventatiemposenc enc, tipossorteo tipo where enc.tiposorteo=tipo.id and enc.id=@p0", papelito).Split(ChrW(10)))
        lineas.AddRange(conexion.trae_valores_dic("select rowid, printf('%02d   ₡%d', numero, monto) || case when monto_reventado>0 then printf('   Rev. ₡%d', monto_reventado) else '' end from ventatiemposdet where id=@p0 order by rowid", papelito).Values)
        lineas.Add("Total: ₡" & conexion.trae_valor("select total from ventatiemposenc where id=@p0", papelito))
        Return lineas
    End Function

    Private Sub dibujar_papel(g As Graphics, lineas As List(Of String))
        Using fuente As New Font("Courier New", 10)
            For i As Integer = 0 To lineas.Count - 1
                g.DrawString(lineas(i), fuente, Brushes.Black, 10, 10 + 18 * i)
            Next
        End Using
    End Sub

    Private Sub Reimprimirpagina(sender As Object, e As PrintPageEventArgs)
        dibujar_papel(e.Graphics, lineas_papel())
    End Sub

    ''' <summary>
    ''' The last ticket drawn into an image, shown in pbx_imagen_papel and saved as a PNG in the
    ''' folder of ruta_reportes.txt.
    ''' </summary>
    Private Sub crear_imagen_papel() Handles Button5.Click
        Dim lineas As List(Of String) = lineas_papel()
        Dim imagen As New Bitmap(320, 20 + 18 * lineas.Count)
        Using g As Graphics = Graphics.FromImage(imagen)
            g.Clear(Color.White)
            dibujar_papel(g, lineas)
        End Using
        pbx_imagen_papel.Image = imagen
        pbx_imagen_papel.Visible = True
        Dim destino As String = File.ReadAllText(Directory.GetCurrentDirectory() & "\ruta_reportes.txt")
        Directory.CreateDirectory(destino)
        imagen.Save(Path.Combine(destino, "Tiquete " & papelito & ".png"), Imaging.ImageFormat.Png)
    End Sub
End Class
