''' <summary>
''' Start of the program: runs the default instance of Venta_Tablet, the one that the other forms
''' reach as Venta_Tablet.
''' </summary>
Module Program
    Sub Main()
        Application.EnableVisualStyles()
        Application.Run(Venta_Tablet)
    End Sub
End Module
