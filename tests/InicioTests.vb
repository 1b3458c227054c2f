Imports SistemaTiempos

''' <summary>
''' Starts the program through Program.Main on a prepared database and checks the draws listed and
''' the sales loaded at start.
''' </summary>
Public Class InicioTests
    <Fact>
    Public Sub El_inicio_abre_la_ventana_con_los_sorteos_abiertos()
        Entorno.Preparar()
        ' Only the draws open late stay listed, whatever the hour of the run.
        Sql("update tipossorteo set hora_bloqueo='00:00:00' where id in (1, 2)")
        ' A ticket of 500 on number 26 for draw 3 today; the test expects it at row 1, cell 3 of
        ' the sales grid and in the sales total.
        Sql("insert into ventatiemposenc(id, tiposorteo, fechadesorteo, estado, total) values(7, 3, date('now','localtime'), 'V', 500)")
        Sql("insert into ventatiemposdet values(7, 26, 500, 0)")
        Dim sorteos As New List(Of String)
        Dim ventas As String = ""
        ' Program.Main stays in its message loop until the main window closes, so a timer fires
        ' inside that loop, reads the window and then closes it so Main returns.
        Dim reloj As New Timer With {.Interval = 500}
        AddHandler reloj.Tick, Sub()
                                   reloj.Stop()
                                   Dim frm As Venta_Tablet = Global.SistemaTiempos.My.MyProject.Forms.Venta_Tablet
                                   For Each item As KeyValuePair(Of String, String) In frm.cbxtiposorteo.Items
                                       sorteos.Add(item.Value)
                                   Next
                                   ' Read before Close, because closing a shown form disposes it.
                                   ventas = frm.dgv_ventas_sorteo.Rows(1).Cells(3).Value & "/" & frm.lbl_monto_ventas_sorteo.Text
                                   frm.Close()
                               End Sub
        reloj.Start()
        Program.Main()
        Assert.Equal({"Noche", "Reventados"}, sorteos.ToArray())
        Assert.Equal("500/500", ventas)
    End Sub
End Class
