''' <summary>
''' Plain data holder with four string properties and an empty parameterless constructor.
''' </summary>
Public Class objetoRestringido
    Public Property numero As String
    Public Property porcentaje As String
    Public Property monto As String
    Public Property bloquear As String

    Public Sub New()
    End Sub
End Class
