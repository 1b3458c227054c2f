' Lets the user view and change the database path, kept as plain text in ruta_BD.txt in the
' current working directory. Load puts the file's contents into txt_ruta, btn_buscar fills
' txt_ruta from a file picker limited to .db files, and Button1 writes the box back to the file.
Imports System.IO

Public Class Config_ruta
    Private Sub Config_ruta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Archivo As StreamReader
        Archivo = File.OpenText(Directory.GetCurrentDirectory() + "\ruta_BD.txt")
        txt_ruta.Text = Archivo.ReadToEnd()
        Archivo.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Append False overwrites the file, so it holds only the latest path.
        Dim Archivo As New StreamWriter(Directory.GetCurrentDirectory() + "\ruta_BD.txt", False)
        Archivo.Write(txt_ruta.Text)
        Archivo.Close()
        Me.Close()
    End Sub

    Private Sub btn_buscar_Click(sender As Object, e As EventArgs) Handles btn_buscar.Click
        'buscar donde esta ubicada la base deb atos.
        Dim fichero As New OpenFileDialog
        fichero.Filter = "Archivos de Base de Datos|*.db"
        fichero.FileName = ""
        fichero.Title = "Titulo del Dialogo"
        fichero.InitialDirectory = "C:\\"
        If fichero.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txt_ruta.Text = fichero.FileName
        End If
    End Sub
End Class
