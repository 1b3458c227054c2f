Imports System.Data.SQLite
Imports System.Reflection
Imports SistemaTiempos

''' <summary>
''' What the tests share: a database made from the shipped schema in a folder of its own, the
''' program's default forms, and message boxes closed as they open.
''' </summary>
Module Entorno
    Public Carpeta As String

    ''' <summary>
    ''' A new working folder with ruta_BD.txt, ruta_reportes.txt (its folder made) and the
    ''' database from tiempos.sql; the forms still open are dropped, so each test starts anew.
    ''' </summary>
    Public Sub Preparar()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Carpeta = Path.Combine(Path.GetTempPath(), "tiempos_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Carpeta, "respaldos"))
        Directory.SetCurrentDirectory(Carpeta)
        File.WriteAllText("ruta_BD.txt", Path.Combine(Carpeta, "tiempos.db"))
        File.WriteAllText("ruta_reportes.txt", Path.Combine(Carpeta, "respaldos"))
        Sql(File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(Entorno).Assembly.Location), "tiempos.sql")))
    End Sub

    ''' <summary>
    ''' Runs SQL on the test database and returns the first column of the first row.
    ''' </summary>
    Public Function Sql(texto As String) As String
        Using cn As New SQLiteConnection("Data Source=" & Path.Combine(Carpeta, "tiempos.db")), cmd As New SQLiteCommand(texto, cn)
            cn.Open()
            Return Convert.ToString(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' The program's default main window, shown with the draw of that id selected.
    ''' </summary>
    Public Function Ventana(Optional sorteo As String = "3") As Venta_Tablet
        Dim frm As Venta_Tablet = Global.SistemaTiempos.My.MyProject.Forms.Venta_Tablet
        frm.Show()
        frm.cbxtiposorteo.SelectedValue = sorteo
        frm.chk_imprimir.Checked = True
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' Runs accion, closing each message box that it opens; returns their texts.
    ''' </summary>
    Public Function Mensajes(accion As Action) As List(Of String)
        Dim textos As New List(Of String)
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           textos.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Dispose()
        End Try
        Return textos
    End Function

    ''' <summary>
    ''' Presses a key on a control as the keyboard would.
    ''' </summary>
    Public Sub Tecla(control As Control, tecla As Keys)
        control.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {New KeyEventArgs(tecla)})
    End Sub

    ''' <summary>
    ''' AES of AESCipher.crypto turned back into the text, with the key it holds.
    ''' </summary>
    Public Function Descifrar(base64 As String) As String
        Using aes = System.Security.Cryptography.Aes.Create(), descifrador = aes.CreateDecryptor(AESCipher.crypto.clave, AESCipher.crypto.vector)
            Dim datos As Byte() = Convert.FromBase64String(base64)
            Return System.Text.Encoding.UTF8.GetString(descifrador.TransformFinalBlock(datos, 0, datos.Length))
        End Using
    End Function

    ''' <summary>
    ''' The number and amount of each row of the bet grid, as "07:500".
    ''' </summary>
    Public Function Filas(frm As Venta_Tablet) As String()
        Return frm.dgv_numeros.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value & ":" & r.Cells(1).Value)).ToArray()
    End Function
End Module
