' Turns bets pasted from a chat message into rows of the Venta_Tablet sale list. The click handler
' normalises the text, reads two flags for the selected draw type through the SQLite connection,
' and splits the text into bets with one regex. Each bet adds its numbers through
' Venta_Tablet.agregar_numeros, or for TERM bets the ten numbers ending in a given digit. The
' connection is opened when the form is shown and closed when it closes, so the handler relies on
' Shown having run.
Imports System.Text.RegularExpressions

Public Class copiar_de_whatsapp
    Private conexion = New conexion_sqlite

    Private Sub btn_txt_Click(sender As Object, e As EventArgs) Handles btn_txt.Click
        Dim cadena As String = txt_whatsapp.Text
        ' Line breaks become spaces so several bets on separate lines form one string. Each run
        ' of spaces is collapsed to one.
        Dim cad_numeros As String = Regex.Replace(cadena.Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " "), " {2,}", " ")
        If cad_numeros.Equals("") Then
            MessageBox.Show("Debe de Indicar un monto", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Rows of the list before this text; on an error only they stay.
            Dim filas_antes As Integer = Venta_Tablet.dgv_numeros.RowCount
            Try
                Dim es_reventado As String
                Dim juega_triplex As String
                ' ifnull gives 'n' when the draw type has no row, so a missing type acts as if
                ' neither flag were set; only an exact "S" enables rev amounts below.
                es_reventado = conexion.trae_valor("select ifnull((select es_reventado from tipossorteo where id=" + CLng(Venta_Tablet.cbxtiposorteo.SelectedValue).ToString + "),'n')")
                juega_triplex = conexion.trae_valor("select ifnull((select juega_triplex from tipossorteo where id=" + CLng(Venta_Tablet.cbxtiposorteo.SelectedValue).ToString + "),'n')")
                Dim regex As Regex
                ' Each match is one bet: group 1 holds the numbers up to " de ", group 2 the
                ' amount, optional group 3 a second amount after Y, and group 4 the rev marker.
                ' "12 34 de 500 y 200 rev" gives "12 34", "500", "200", "rev". Group 1 starts
                ' where the last match ended, so "12 de 500 34 de 100" yields two bets.
                Dim pattern As String = "(.*?) de (\d+)(?:\s+Y\s*(\d+))?\s*(rev)?"
                regex = New Regex(pattern, RegexOptions.IgnoreCase)
                Dim matches As MatchCollection = regex.Matches(cad_numeros)

                For Each match As Match In matches
                    ' Splitting on a single space works because runs of spaces were collapsed
                    ' earlier.
                    Dim NumerosDeColumna As String() = match.Groups(1).Value.Trim().Split(" ")
                    Dim MontoDeColumna As String = match.Groups(2).Value
                    Dim tieneMontoReventado As Boolean = match.Groups(3).Success
                    Dim tieneRev As Boolean = match.Groups(4).Success
                    ' A TERM bet takes its last token as the final digit: "TERM 5 de 100" adds 05,
                    ' 15, … 95, each with amount 100.
                    If match.Groups(1).Value.Trim().ToUpper().Contains("TERM") Then
                        Dim NumTerminal As String = NumerosDeColumna(NumerosDeColumna.Length - 1).Trim
                        For i As Integer = 0 To 99
                            Dim numero = i.ToString
                            ' A non-numeric digit throws here. Rows already added for earlier
                            ' matches are taken out again in the Catch below.
                            Dim Terminal = Integer.Parse(NumTerminal)

                            ' Pads 0 to 9 to two digits, so every generated number runs from 00 to
                            ' 99.
                            If numero.Length = 1 Then
                                numero = "0" + numero
                            End If

                            If i Mod 10 = Terminal Then
                                If tieneRev Then ' cuando se agrega un REV
                                    ' With rev but neither flag set, the bet adds no rows at all.
                                    If es_reventado = "S" OrElse juega_triplex = "S" Then
                                        If tieneMontoReventado Then

                                            ' Caso "12 de 500 y 200 rev": 200 es el monto del reventado
                                            Dim montoReventado = match.Groups(3).Value.Trim.Split(" ")(0)
                                            Venta_Tablet.agregar_numeros(numero, MontoDeColumna, montoReventado)
                                        Else
                                            ' Without a second amount, the rev amount equals the
                                            ' main amount.
                                            Venta_Tablet.agregar_numeros(numero, MontoDeColumna, MontoDeColumna)
                                        End If
                                    End If
                                Else ' no tiene REV
                                    ' A bet without rev passes "0" as its third amount.
                                    Venta_Tablet.agregar_numeros(numero, MontoDeColumna, "0")

                                End If

                            End If
                        Next
                    Else ' Lógica para numeros
                        ' Numbers here are passed exactly as typed, without the two-digit padding
                        ' of the TERM branch.
                        For Each numero In NumerosDeColumna

                            If tieneRev Then ' cuando se agrega un REV
                                If es_reventado = "S" OrElse juega_triplex = "S" Then
                                    If tieneMontoReventado Then
                                        ' Caso "12 de 500 y 200 rev": 200 es el monto del reventado
                                        Dim montoReventado = match.Groups(3).Value.Trim.Split(" ")(0)
                                        Venta_Tablet.agregar_numeros(numero, MontoDeColumna, montoReventado)
                                    Else
                                        Venta_Tablet.agregar_numeros(numero, MontoDeColumna, MontoDeColumna)
                                    End If

                                End If
                            Else ' no tiene REV
                                Venta_Tablet.agregar_numeros(numero, MontoDeColumna, "0")
                            End If
                        Next
                    End If
                Next
                ' The form closes only after every match was added without an exception.
                Me.Close()
            Catch ex As Exception
                ' Removing at index filas_antes until the count drops back deletes each row added
                ' by this paste; the total label is then recomputed from what remains.
                While Venta_Tablet.dgv_numeros.RowCount > filas_antes
                    Venta_Tablet.dgv_numeros.Rows.RemoveAt(filas_antes)
                End While
                Venta_Tablet.lbltotalapagar.Text = Venta_Tablet.traetotalmonto()
                MessageBox.Show("error en el texto: " + ex.StackTrace, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub copiar_de_whatsapp_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            conexion.conectar()
        Catch ex As Exception
            MessageBox.Show("Error al conectar: " & ex.Message)
        End Try
    End Sub

    Private Sub copiar_de_whatsapp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Errors while closing the connection are ignored, so they cannot stop the form from
            ' closing.
            conexion.cerrar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub copiar_de_whatsapp_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub txt_whatsapp_TextChanged(sender As Object, e As EventArgs) Handles txt_whatsapp.TextChanged

    End Sub
End Class
