Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' Access to the local SQLite database whose path is the whole text of ruta_BD.txt in the current
''' directory. Any query made before conectar connects first.
''' </summary>
Public Class conexion_sqlite
    Dim conexion As SQLiteConnection

    ''' <summary>
    ''' Opens the database again, closing the connection that was open before.
    ''' </summary>
    Public Sub conectar()
        cerrar()
        Dim ruta As String = File.ReadAllText(Directory.GetCurrentDirectory() & "\ruta_BD.txt")
        conexion = New SQLiteConnection("Data Source=" & ruta)
        conexion.Open()
    End Sub

    Public Sub cerrar()
        If conexion IsNot Nothing Then conexion.Close()
        conexion = Nothing
    End Sub

    ''' <summary>
    ''' The first column of the first row as text; "" when there is no row or the value is null.
    ''' </summary>
    Public Function trae_valor(sql As String, ParamArray valores() As Object) As String
        Using cmd As SQLiteCommand = comando(sql, valores)
            Return Convert.ToString(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' First column to second, in row order. A repeated key keeps its last value.
    ''' </summary>
    Public Function trae_valores_dic(sql As String, ParamArray valores() As Object) As Dictionary(Of String, String)
        Dim dic As New Dictionary(Of String, String)
        Using cmd As SQLiteCommand = comando(sql, valores), lector As SQLiteDataReader = cmd.ExecuteReader()
            While lector.Read()
                dic(Convert.ToString(lector.GetValue(0))) = Convert.ToString(lector.GetValue(1))
            End While
        End Using
        Return dic
    End Function

    ''' <summary>
    ''' Runs an insert, update or other statement and returns the number of rows it changed.
    ''' </summary>
    Public Function ejecutar(sql As String, ParamArray valores() As Object) As Integer
        Using cmd As SQLiteCommand = comando(sql, valores)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' The values are bound in order as @p0, @p1 and so on.
    ''' </summary>
    Private Function comando(sql As String, valores() As Object) As SQLiteCommand
        If conexion Is Nothing Then conectar()
        Dim cmd As New SQLiteCommand(sql, conexion)
        For i As Integer = 0 To valores.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, valores(i))
        Next
        Return cmd
    End Function
End Class
