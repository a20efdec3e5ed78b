''' <summary>
''' Records one expense. The form checks that a concept and an amount were typed, inserts them into
''' Egresos through Cargar_Tabla with the picker's date, and clears both boxes for the next entry
''' once the insert succeeds.
''' </summary>
Public Class FrmEgresos

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        If TxtConcepto.Text = "" Or TxtCantidad.Text = "" Then
            MsgBox("Faltan Datos", MsgBoxStyle.Information, "C@bineitor Control v1.0")
            Exit Sub
        End If
        ' Text that is not a number fails at CDbl before anything is inserted, and it shows up in
        ' the same message as a database error.
        Try
            ' Cod_Items is numbered by the database.
            Cargar_Tabla("INSERT INTO Egresos (Fecha, Concepto, Cantidad) VALUES(?, ?, ?)", DTPFecha.Value.Date, TxtConcepto.Text, CDbl(TxtCantidad.Text))
            MessageBox.Show("Registro Guardado Satisfactoriamente", "C@bineitor Control v1.0", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TxtConcepto.Text = ""
            TxtCantidad.Text = ""
        Catch ex As Exception
            MsgBox("Sistema SQL: " & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "C@bineitor Control v1.0")
        End Try
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

End Class
