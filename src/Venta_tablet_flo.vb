''' <summary>
''' Window that cbxtiposorteo_SelectedIndexChanged closes when a reventado or triplex draw is
''' chosen; nothing else uses it.
''' </summary>
Public Class Venta_tablet_flo
    Inherits System.Windows.Forms.Form
End Class
