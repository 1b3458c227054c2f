' Keeps the reports folder path as plain text in ruta_reportes.txt in the current working
' directory. Load fills txt_ruta from the file, btn_buscar replaces it with a folder chosen in a
' FolderBrowserDialog, and Button1 saves the box and closes the form.
Imports System.IO

Public Class conf_ubic_repor

    Private Sub conf_ubic_repor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A read error, such as the file not existing yet, is shown in a message box and leaves
        ' txt_ruta as it was.
        Try
            Dim Archivo As StreamReader
            Archivo = File.OpenText(Directory.GetCurrentDirectory() + "\ruta_reportes.txt")
            txt_ruta.Text = Archivo.ReadToEnd()
            Archivo.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Append False overwrites the old path; if the write throws, Me.Close is skipped and
            ' the form stays open.
            Dim Archivo As New StreamWriter(Directory.GetCurrentDirectory() + "\ruta_reportes.txt", False)
            Archivo.Write(txt_ruta.Text)
            Archivo.Close()
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btn_buscar_Click(sender As Object, e As EventArgs) Handles btn_buscar.Click
        'buscar donde esta ubicada la carpeta.
        Try
            Dim fichero As New FolderBrowserDialog
            If fichero.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txt_ruta.Text = fichero.SelectedPath
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
