' Designer-generated half of the Venta_Tablet Windows Forms window: it declares the form's
' controls and grid columns as WithEvents fields, a set of per-instance state flags with string
' defaults, and a constructor that builds the controls. Dispose releases the designer's component
' container and then always hands off to the base form.
Imports System.Security.AccessControl
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Venta_Tablet
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees MyBase.Dispose runs even if releasing the components container
        ' throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True) and only when
            ' the container was actually created; on the finalizer path managed objects are left
            ' untouched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind handlers to these controls, so assigning a new control
    ''' to one of these fields moves the handlers to it.
    ''' </summary>
    Friend WithEvents Timer2 As Windows.Forms.Timer
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents venderrangos As Windows.Forms.Button
    Friend WithEvents venderterminaciones As Windows.Forms.Button
    Friend WithEvents txttiposorteo As Windows.Forms.TextBox
    Friend WithEvents lbl_SorteoActual As Windows.Forms.Label
    Friend WithEvents GroupBox5 As Windows.Forms.GroupBox
    Friend WithEvents total_monto_reventado As Windows.Forms.Label
    Friend WithEvents btn_qr_encrip As Windows.Forms.Button
    Friend WithEvents btn_qr_simple As Windows.Forms.Button
    Friend WithEvents imgQR As Windows.Forms.PictureBox
    Friend WithEvents Button6 As Windows.Forms.Button
    Friend WithEvents Button7 As Windows.Forms.Button
    Friend WithEvents Venta024 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total024 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Venta2549 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total2549 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Venta5074 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents total5074 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents venta7599 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total7599 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnpagareimagen As Windows.Forms.Button
    Friend WithEvents Lbl_mensajesconsecutivo As Windows.Forms.Label
    Friend WithEvents LblMensajesRestringidos As Windows.Forms.Label
    Friend WithEvents Button8 As Windows.Forms.Button

    ''' <summary>
    ''' These flags hold text rather than Boolean, so any code testing them must compare against the
    ''' exact same strings, such as "N".
    ''' </summary>
    Dim es_reventado As String = "N"
    Dim juega_triplex As String = "N"
    Dim ejey As Integer = 1
    Dim vflag As Integer = 0
    Dim fecha_del_servidor As String = "Principal"
    ''' <summary>
    ''' With no As clause this field is typed Object, so member calls on it are late-bound; each
    ''' form instance creates its own conexion_sqlite.
    ''' </summary>
    Dim conexion = New conexion_sqlite
    Dim papelito As Integer = 0
    Dim fecha As String = ""
    Dim tiposorteo As String = ""
    Dim sumadelmonto As String = ""
    ''' <summary>
    ''' These are Public, so other forms can read or set them; they start as "nada" and "no".
    ''' </summary>
    Public enfocus As String = "nada"
    Public permite_negativos As String = "no"
    Dim primeronums As String = "no"
    ''' <summary>
    ''' Until first assigned, this holds DateTime.MinValue.
    ''' </summary>
    Private ClickTime As DateTime    ' We use this to see what time the click down event happens.
    Public vFlagImagen As String = "N"

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents fields hold live controls before
    ''' anything touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
