''' <summary>
''' Holds usuario, password and imei strings, each starting empty.
''' </summary>
Public Class registros
    Public Property usuario As String = ""
    Public Property password As String = ""
    Public Property imei As String = ""
End Class
