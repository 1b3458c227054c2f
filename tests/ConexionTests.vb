Imports SistemaTiempos

''' <summary>
''' Runs conexion_sqlite against the database Entorno.Preparar builds, with no conectar before the
''' first query.
''' </summary>
Public Class ConexionTests
    <Fact>
    Public Sub Consulta_valores_y_diccionario_sin_conectar_antes()
        Entorno.Preparar()
        Dim conexion As New conexion_sqlite
        ' No conectar: the first query connects by itself.
        Assert.Equal("PDF", conexion.trae_valor("select parametros from configuracion where descripcion='nombre_impre'"))
        ' A query that finds no row gives an empty string, not an error.
        Assert.Equal("", conexion.trae_valor("select parametros from configuracion where descripcion='no existe'"))
        Dim sorteos = conexion.trae_valores_dic("select id, descripcion from tipossorteo order by id desc")
        ' The test expects the keys in the order the rows came, so the descending sort gives 4, 3,
        ' 2, 1.
        Assert.Equal({"4", "3", "2", "1"}, sorteos.Keys.ToArray())
        Assert.Equal("Reventados", sorteos("4"))
        Assert.Equal(1, conexion.ejecutar("update tipossorteo set hora_bloqueo=@p0 where id=@p1", "10:00:00", 2))
        ' conectar closes and reopens the connection, so the read after it shows the update was
        ' kept.
        conexion.conectar()
        Assert.Equal("10:00:00", conexion.trae_valor("select hora_bloqueo from tipossorteo where id=@p0", 2))
        conexion.cerrar()
    End Sub
End Class
