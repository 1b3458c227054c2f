Imports System.IO
Imports QRCoder

''' <summary>
''' Result of procesa_numeros: the total, the QR code of datos and the plain bet lines.
''' </summary>
Public Class resultado_procesa_excel
    Public datos As String = ""
    Public total As String = ""
    Public datos_simples As String = ""
    Public ruta As String = ""
    Public archivo As String = ""
    Public negocio As String = ""
    Public sorteo As String = ""

    Private Sub resultado_procesa_excel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbl_total.Text = total
        txt_datos.Text = datos_simples
        Using generador As New QRCodeGenerator(), codigo As QRCodeData = generador.CreateQrCode(datos, QRCodeGenerator.ECCLevel.Q)
            pbx_qr.Image = Image.FromStream(New MemoryStream(New PngByteQRCode(codigo).GetGraphic(5)))
        End Using
    End Sub
End Class
