' Reads number-and-amount pairs from an Excel workbook with EPPlus and turns them into a text
' block for a result form. The Shown handler picks one of two layouts from tipo_excel: three
' column pairs of number and amount, or a single pair. Each layout appends negocio, sorteo and one
' "amountXnumber" line per nonzero amount to the datos_QR field, summing the amounts as it goes.
' Only when no row produced an error is resultado_procesa_excel opened, receiving both the
' encrypted and the plain text; otherwise the collected errors are shown, and in both cases this
' form closes.
Imports OfficeOpenXml
Imports OfficeOpenXml.ExcelPackage
Imports System.IO
Imports System.Data.SQLite
Imports Newtonsoft.Json

Public Class procesa_numeros
    ''' <summary>
    ''' Passed unchanged to the result form and not read anywhere else here.
    ''' </summary>
    Public archivo As String = ""
    ''' <summary>
    ''' Only appended to and never reset, so running a procesa method twice on the same instance
    ''' repeats the header and every line.
    ''' </summary>
    Public datos_QR As String = ""
    ''' <summary>
    ''' ruta, tipo_excel, negocio and sorteo must be set before the form is shown, since the Shown
    ''' handler reads them at once.
    ''' </summary>
    Public ruta As String
    Public tipo_excel As String = ""
    Public negocio As String
    Public sorteo As String

    ''' <summary>
    ''' The comparison is case-sensitive, so only the exact strings "simple" and "3columnas" are
    ''' handled; any other value, the empty default included, just reports that it is not
    ''' implemented and leaves the form open.
    ''' </summary>
    Private Sub procesa_numeros_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If tipo_excel.Equals("simple") Then
            procesa_excel_simple(ruta)
        ElseIf tipo_excel.Equals("3columnas") Then
            procesa_excel(ruta)
        Else
            MessageBox.Show(tipo_excel & " no implementado")
        End If

    End Sub

    Public Sub procesa_excel(ruta As String)
        Try

            Dim errores As String = Environment.NewLine
            ' The package holds the file open until the Dispose call further down.
            Dim ep As New ExcelPackage(New FileInfo(ruta))
            ' Open File

            Dim workSheet = ep.Workbook.Worksheets.Item(1)
            Dim rango1 As ExcelRange = Nothing
            Dim rango2 As ExcelRange = Nothing
            Dim columna1 As Integer = 1
            Dim columna2 As Integer = 2
            Dim total As Integer = 0
            Dim numero As String = ""
            Dim monto As String = ""
            ' The first two column pairs read rows 5 to 38 and the third reads rows 5 to 36, with
            ' the row counter driven by the GoTo at the end of each block.
            Dim fila As Integer = 5
            ' The header lines come first, so the text starts with negocio and then sorteo before
            ' any amount line.
            datos_QR &= negocio & Environment.NewLine
            datos_QR &= sorteo & Environment.NewLine
            ' lee las primera 3 columnas
            Try
                fila = 5
1110:

                columna1 = 1
                columna2 = 2
                rango1 = workSheet.Cells(fila, columna1)
                rango2 = workSheet.Cells(fila, columna2)
                ' Assigning the cell Value to a String converts it implicitly, so a numeric cell
                ' holding 7 becomes "7".
                numero = rango1.Value
                monto = rango2.Value
                ' A non-numeric amount throws here, which jumps straight to the Catch and abandons
                ' the remaining rows of this column pair.
                Dim montoint As Integer = CInt(monto)
                ' A number outside 0 to 99, such as 123 with amount 500, is logged as "no se puede
                ' procesar 500 X 123", and the loop goes on with the next row.
                If (CInt(numero) <= 99 And CInt(numero) >= 0) Then

                    ' Pads to two digits, so 7 becomes "07" and a bet of 500 is written as
                    ' "500X07". A row without an amount, blank cells included, is not padded.
                    If montoint <> 0 AndAlso numero.Length < 2 Then
                        numero = "0" & numero
                    End If

                    ' A zero amount is skipped without being reported; any other amount,
                    ' negative included, is added.
                    If montoint <> 0 Then
                        datos_QR &= monto & "X" & numero & Environment.NewLine
                        total = total + montoint
                    End If
                Else
                    errores &= "no se puede procesar " & monto & " X " & numero & Environment.NewLine

                End If

                fila = fila + 1
                ' Looping back while fila is at most 38 gives 34 rows, 5 through 38.
                If fila <= 38 Then GoTo 1110
            Catch e1 As Exception
                ' An exception records a single error for the whole column pair, carrying the
                ' amount and number of the row that was being read when it failed.
                errores &= "no se puede procesar " & monto & " X " & numero & Environment.NewLine

            End Try
            ' The second pair, columns 3 and 4, repeats the same row range and rules, and total
            ' keeps summing across pairs; 500 in the first pair plus 250 here gives 750.
            Try
                fila = 5
1111:
                columna1 = 3
                columna2 = 4
                rango1 = workSheet.Cells(fila, columna1)
                rango2 = workSheet.Cells(fila, columna2)
                numero = rango1.Value
                monto = rango2.Value
                Dim montoint As Integer = CInt(monto)
                If (CInt(numero) <= 99 And CInt(numero) >= 0) Then
                    If montoint <> 0 AndAlso numero.Length < 2 Then
                        numero = "0" & numero
                    End If
                    If montoint <> 0 Then
                        datos_QR &= monto & "X" & numero & Environment.NewLine
                        total = total + montoint
                    End If
                Else
                    errores &= "no se puede procesar " & monto & " X " & numero & Environment.NewLine
                End If
                fila = fila + 1
                If fila <= 38 Then GoTo 1111
            Catch e2 As Exception
                errores &= "no se puede procesar " & monto & " X " & numero & Environment.NewLine
            End Try
            Try
                fila = 5
1112:

                ' The third pair, columns 5 and 6, stops at row 36, two rows earlier than the
                ' other pairs.
                columna1 = 5
                columna2 = 6

                rango1 = workSheet.Cells(fila, columna1)
                rango2 = workSheet.Cells(fila, columna2)
                numero = rango1.Value
                monto = rango2.Value
                Dim montoint As Integer = CInt(monto)

                If (CInt(numero) <= 99 And CInt(numero) >= 0) Then
                    If montoint <> 0 AndAlso numero.Length < 2 Then
                        numero = "0" & numero
                    End If
                    If montoint <> 0 Then
                        datos_QR &= monto & "X" & numero & Environment.NewLine
                        total = total + montoint
                    End If
                Else
                    errores &= "no se puede procesar " & monto & " X " & numero & Environment.NewLine
                End If
                fila = fila + 1
                If fila <= 36 Then GoTo 1112
            Catch e3 As Exception
                errores &= "no se puede procesar " & monto & " X " & numero & Environment.NewLine
            End Try

            rango1 = Nothing

            ' Dispose the package
            ep.Dispose()

            ' errores starts as a single NewLine, so equality means nothing was appended and every
            ' row was accepted.
            If errores.Equals(Environment.NewLine) Then
                Dim frm As New resultado_procesa_excel
                ' The result form gets the text twice: encrypted through
                ' AESCipher.crypto.encryptar for datos and unchanged for datos_simples.
                frm.datos = AESCipher.crypto.encryptar(datos_QR)
                frm.total = negocio & Environment.NewLine & "Total a Pagar " & total.ToString()
                frm.datos_simples = datos_QR
                frm.ruta = ruta
                frm.archivo = archivo
                frm.negocio = negocio
                frm.sorteo = sorteo
                frm.Show()
            Else
                MessageBox.Show("Errores en el archivo: " & errores)
            End If

            ' The form closes on both the success and the error path, but not when the outer Catch
            ' runs.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Error al procesar: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as procesa_excel but with a single column pair, the number in column 1 and the
    ''' amount in column 2, over rows 2 to 101.
    ''' </summary>
    Public Sub procesa_excel_simple(ruta As String)
        Try
            Dim errores As String = Environment.NewLine
            Dim ep As New ExcelPackage(New FileInfo(ruta))
            ' Open File
            Dim workSheet = ep.Workbook.Worksheets.Item(1)
            Dim rango1 As ExcelRange = Nothing
            Dim rango2 As ExcelRange = Nothing
            Dim columna1 As Integer = 1
            Dim columna2 As Integer = 2
            Dim total As Integer = 0
            Dim numero As String = ""
            Dim monto As String = ""
            Dim fila As Integer = 5
            datos_QR &= negocio & Environment.NewLine
            datos_QR &= sorteo & Environment.NewLine
            Try
                ' Overwrites the initial value of 5, since this layout starts at row 2.
                fila = 2
1110:
                columna1 = 1
                columna2 = 2
                rango1 = workSheet.Cells(fila, columna1)
                rango2 = workSheet.Cells(fila, columna2)
                numero = rango1.Value
                monto = rango2.Value
                Dim montoint As Integer = CInt(monto)
                If (CInt(numero) <= 99 And CInt(numero) >= 0) Then

                    If montoint <> 0 AndAlso numero.Length < 2 Then
                        numero = "0" & numero
                    End If

                    If montoint <> 0 Then
                        datos_QR &= monto & "X" & numero & Environment.NewLine
                        total = total + montoint
                    End If
                Else
                    errores &= "no se puede procesar " & monto & " X " & numero & Environment.NewLine

                End If

                fila = fila + 1
                If fila <= 101 Then GoTo 1110
                ' Added only when all 100 rows were read without an exception, and with no
                ' trailing newline, so it is the last line of the text.
                datos_QR &= "Monto Total: " & total.ToString
            Catch e1 As Exception
                errores &= "no se puede procesar " & monto & " X " & numero & Environment.NewLine

            End Try

            ' Dispose the package
            ep.Dispose()

            If errores.Equals(Environment.NewLine) Then
                Dim frm As New resultado_procesa_excel
                frm.total = negocio & Environment.NewLine & "Total a Pagar " & total.ToString()
                frm.datos = AESCipher.crypto.encryptar(datos_QR)
                frm.datos_simples = datos_QR
                frm.ruta = ruta
                frm.archivo = archivo
                frm.negocio = negocio
                frm.sorteo = sorteo
                frm.Show()
            Else
                MessageBox.Show("Errores en el archivo: " & errores)
            End If
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Error al procesar: " & ex.Message)
        End Try
    End Sub

    Private Sub ReleaseComObject(ByVal obj As Object)

        ' Errors from Marshal.ReleaseComObject, such as being passed an object that is not a COM
        ' wrapper, are swallowed here.
        Try

            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)

            obj = Nothing

        Catch ex As Exception

            obj = Nothing

        End Try


    End Sub

    Private Sub procesa_numeros_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
