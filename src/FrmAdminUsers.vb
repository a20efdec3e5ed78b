''' <summary>
''' A form for browsing and editing the Usuarios table one row at a time. The loaded rows are shown
''' through the field intfila, which ActualizarTexto copies into the text boxes by column position.
''' The navigation buttons move that index and refresh the GBCount counter. Nuevo and Modificar
''' switch the form in and out of an entry mode tracked by ECancel. Guardar, Update and Eliminar
''' build SQL text, pass it to Cargar_Tabla, then reload with a SELECT and redisplay, so the boxes
''' always follow the reloaded rows.
''' </summary>
Public Class FrmAdminUsers
    ''' <summary>
    ''' Holds the last INSERT, UPDATE or DELETE text built by the save, update and delete handlers.
    ''' </summary>
    Dim strsql As String

    ''' <summary>
    ''' Zero-based index of the displayed row. The counter shows it plus one, so index 0 of 5 rows
    ''' reads "Registro 1 de 5".
    ''' </summary>
    Dim intfila As Integer

    Private Sub BtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalir.Click
        ' Close ends ShowDialog, so the caller gets its window back.
        Me.Close()
    End Sub

    Private Sub FrmAdminUsers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Asc of the Escape character equals Keys.Escape, so Esc behaves like the exit button.
        If Asc(e.KeyChar) = Keys.Escape Then BtnSalir.PerformClick()

    End Sub

    Private Sub FrmAdminUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cargar_Tabla("Select * from Usuarios")
        ActualizarTexto(0)
        ' intfila is still 0 here, so the counter starts at the first row.
        GBCount.Text = "Registro " & intfila + 1 & " de " & dt.Rows.Count
    End Sub

    ''' <summary>
    ''' The parameter shadows the field, so only the argument decides which row is shown. Columns
    ''' are read by position 0 to 6 (code, name, surname, birth date, age, mail, notes). An index
    ''' outside the rows, such as 0 on an empty table, raises an error that is shown in a message
    ''' box instead of propagating.
    ''' </summary>
    Private Sub ActualizarTexto(ByVal intfila As Integer)
        Try
            TxtCod.Text = dt.Rows(intfila)(0)
            TxtNomb.Text = dt.Rows(intfila)(1)
            TxtApell.Text = dt.Rows(intfila)(2)
            MTxtNac.Text = dt.Rows(intfila)(3)
            TxtEdad.Text = dt.Rows(intfila)(4)
            TxtMail.Text = dt.Rows(intfila)(5)
            TxtObs.Text = dt.Rows(intfila)(6)

        Catch ex As Exception
            MsgBox("Mensaje del Sistema: " & ex.Message, MsgBoxStyle.Information)

        End Try
    End Sub
    Private Sub BtnSig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSig.Click
        ' At the last row the index stays put, but the counter is still refreshed.
        If intfila < dt.Rows.Count - 1 Then
            intfila += 1
            ActualizarTexto(intfila)
        End If
        GBCount.Text = "Registro " & intfila + 1 & " de " & dt.Rows.Count
    End Sub

    Private Sub BtnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnterior.Click
        If intfila > 0 Then
            intfila -= 1
            ActualizarTexto(intfila)
        End If
        GBCount.Text = "Registro " & intfila + 1 & " de " & dt.Rows.Count
    End Sub

    Private Sub BtnPrimero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrimero.Click
        ' ActualizarTexto works from its argument, so setting intfila afterwards gives the same
        ' result.
        ActualizarTexto(0)
        intfila = 0
        GBCount.Text = "Registro " & intfila + 1 & " de " & dt.Rows.Count
    End Sub

    Private Sub BtnUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUltimo.Click
        ' With no rows this asks for index -1, so the error message appears and the counter reads
        ' "Registro 0 de 0".
        ActualizarTexto(dt.Rows.Count - 1)
        intfila = dt.Rows.Count - 1
        GBCount.Text = "Registro " & intfila + 1 & " de " & dt.Rows.Count
    End Sub

    ''' <summary>
    ''' Shared by Nuevo and Modificar: True means one of them is in entry mode, and that button's
    ''' next click cancels it. Each mode disables the other button, so the flag is never claimed by
    ''' both.
    ''' </summary>
    Dim ECancel As Boolean = False
    Private Sub BtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuevo.Click

        ' Entry mode clears the boxes and unlocks the typed fields. Code and age stay locked
        ' because BtnGuardar computes them.
        If Not ECancel Then
            TxtCod.Text = ""
            TxtEdad.Text = ""
            TxtNomb.Text = ""
            TxtNomb.ReadOnly = False
            TxtApell.Text = ""
            TxtApell.ReadOnly = False
            MTxtNac.Text = ""
            MTxtNac.ReadOnly = False
            TxtMail.Text = ""
            TxtMail.ReadOnly = False
            TxtObs.Text = ""
            TxtObs.ReadOnly = False
            TxtNomb.Focus()

            BtnPrimero.Enabled = False
            BtnSig.Enabled = False
            BtnAnterior.Enabled = False
            BtnUltimo.Enabled = False

            BtnNuevo.Text = "Cancelar"
            BtnGuardar.Enabled = True
            BtnModificar.Enabled = False
            BtnUpdate.Enabled = False
            BtnEliminar.Enabled = False
            ECancel = True
        Else
            TxtNomb.ReadOnly = True
            TxtApell.ReadOnly = True
            MTxtNac.ReadOnly = True
            TxtMail.ReadOnly = True
            TxtObs.ReadOnly = True

            BtnPrimero.Enabled = True
            BtnSig.Enabled = True
            BtnAnterior.Enabled = True
            BtnUltimo.Enabled = True

            BtnNuevo.Text = "Nuevo"
            BtnGuardar.Enabled = False
            BtnModificar.Enabled = True
            BtnUpdate.Enabled = True
            BtnEliminar.Enabled = True
            ECancel = False
            ' Reloading here lets a row just inserted by BtnGuardar appear before the current
            ' index is redisplayed.
            Cargar_Tabla("Select * From Usuarios")
            ActualizarTexto(intfila)
        End If
    End Sub

    Private Sub TxtNomb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNomb.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Enter moves focus along the chain name, surname, mail, birth date, notes, Guardar.
            ' The two name fields are first rewritten through Frase.
            TxtNomb.Text = Frase(TxtNomb.Text)
            TxtApell.Focus()
        End If
    End Sub

    Private Sub TxtApell_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtApell.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtApell.Text = Frase(TxtApell.Text)
            TxtMail.Focus()
        End If
    End Sub

    Private Sub TxtMail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMail.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Enter appends the fixed domain where no address is complete, so only the user part of
            ' the address is typed.
            If InStr(TxtMail.Text, "@") = 0 Then TxtMail.Text += "@hotmail.com"
            MTxtNac.Focus()
        End If
    End Sub

    Private Sub MTxtNac_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MTxtNac.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtObs.Focus()
        End If
    End Sub
    Private Sub TxtObs_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtObs.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            BtnGuardar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value such as O'Neil is written as O''Neil inside a quoted
    ''' SQL literal.
    ''' </summary>
    Private Function Comillas(ByVal texto As String) As String
        Return Replace(texto, "'", "''")
    End Function

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        Try

            ' Mail is not among the required fields, although the code below also uses it.
            If TxtNomb.Text = "" Or TxtApell.Text = "" Or MTxtNac.Text = "" Or TxtObs.Text = "" Then
                MsgBox("Faltan Datos del Usuario", MsgBoxStyle.Information, "C@ABINEITOR CONTROL v1.0")
                Exit Sub
            End If

            ' The user code is built from Extrae results on name, surname and mail, then
            ' upper-cased.
            TxtCod.Text = UCase(Extrae(TxtNomb.Text, 1, 2) & Extrae(TxtApell.Text, 1, 1) & Extrae(TxtMail.Text, 1, 1))
            ' Age is a plain difference of years from the Extrae result on the birth date text. A
            ' non-numeric result makes CInt fail, and the Catch below reports it.
            TxtEdad.Text = DateTime.Today.Year - CInt(Extrae(MTxtNac.Text, 7, 4))

            ' VALUES is positional, so the order must match the table's columns. Age is the only
            ' unquoted value.
            strsql = "INSERT INTO Usuarios VALUES('" & Comillas(TxtCod.Text) & "', '" & Comillas(TxtNomb.Text) & "','" & Comillas(TxtApell.Text) & "','" & Comillas(MTxtNac.Text) & "'," & CInt(TxtEdad.Text) & ",'" & Comillas(TxtMail.Text) & "','" & Comillas(TxtObs.Text) & "')"
            Cargar_Tabla(strsql)
            dt.Dispose()

            MsgBox("Registro Agregado Satisfactoriamente", MsgBoxStyle.Information, "C@ABINEITOR CONTROL v1.0")
            ' Guardar is only enabled in entry mode, so ECancel is True and this click runs
            ' Nuevo's cancel branch, which reloads and restores the buttons.
            BtnNuevo.PerformClick()
            GBCount.Text = "Registro " & intfila + 1 & " de " & dt.Rows.Count
            BtnGuardar.Enabled = False

        Catch ex As Exception
            MsgBox("Sistema: " & ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub

    Private Sub BtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModificar.Click
        ' Edit mode unlocks everything except TxtCod, because the UPDATE finds the row by that
        ' code.
        If Not ECancel Then
            TxtNomb.ReadOnly = False
            TxtApell.ReadOnly = False
            MTxtNac.ReadOnly = False
            TxtMail.ReadOnly = False
            TxtObs.ReadOnly = False
            TxtNomb.Focus()

            BtnPrimero.Enabled = False
            BtnSig.Enabled = False
            BtnAnterior.Enabled = False
            BtnUltimo.Enabled = False

            BtnModificar.Text = "Cancelar"
            BtnGuardar.Enabled = False
            BtnModificar.Enabled = True
            BtnUpdate.Enabled = True
            BtnEliminar.Enabled = False
            BtnNuevo.Enabled = False
            ECancel = True
        Else
            TxtNomb.ReadOnly = True
            TxtApell.ReadOnly = True
            MTxtNac.ReadOnly = True
            TxtMail.ReadOnly = True
            TxtObs.ReadOnly = True


            BtnPrimero.Enabled = True
            BtnSig.Enabled = True
            BtnAnterior.Enabled = True
            BtnUltimo.Enabled = True

            BtnModificar.Text = "Modificar"
            BtnGuardar.Enabled = False
            BtnModificar.Enabled = True
            BtnUpdate.Enabled = True
            BtnEliminar.Enabled = True
            BtnNuevo.Enabled = True

            ECancel = False
            ' Cancelling redisplays the current row, which discards unsaved edits in the boxes.
            ActualizarTexto(intfila)
        End If
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        Try
            If MsgBox("Desea Actualizar el Registro: " & TxtCod.Text, MsgBoxStyle.YesNo, "Sistema") = MsgBoxResult.Yes Then

                ' Age is recomputed from the edited birth date before the statement is built.
                TxtEdad.Text = DateTime.Today.Year - CInt(Extrae(MTxtNac.Text, 7, 4))
                ' The row is matched only by Cod_User, taken from TxtCod.
                strsql = "UPDATE Usuarios SET Nombre='" & Comillas(TxtNomb.Text) & "', Apellido='" & Comillas(TxtApell.Text) & "', Fech_Nac ='" & Comillas(MTxtNac.Text) & "', Edad =" & CInt(TxtEdad.Text) & ", Email ='" & Comillas(TxtMail.Text) & "', Observacion=? WHERE Cod_User='" & Comillas(TxtCod.Text) & "'"
                ' Observacion is a ? placeholder in the text, and the notes are passed to
                ' Cargar_Tabla as a separate second argument.
                Cargar_Tabla(strsql, TxtObs.Text)
                Cargar_Tabla("Select * From Usuarios")
                ActualizarTexto(intfila)

                MsgBox("Actualizacion Satisfactoria", MsgBoxStyle.Information)

                ' In edit mode ECancel is True, so this click runs the cancel branch and leaves it.
                If ECancel Then BtnModificar.PerformClick()
                BtnGuardar.Enabled = False
                ' This must follow the PerformClick, because Modificar's cancel branch sets
                ' BtnUpdate back to enabled.
                BtnUpdate.Enabled = False
            End If

        Catch ex As Exception
            MsgBox("Sistema: " & ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub

    Private Sub BtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEliminar.Click
        Try
            If MsgBox("Desea Eliminar a: " & TxtApell.Text & ", " & TxtNomb.Text, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                strsql = "DELETE FROM Usuarios WHERE Cod_User='" & Comillas(TxtCod.Text) & "'"

                Cargar_Tabla(strsql)
                Cargar_Tabla("Select * From Usuarios")
                ' After a delete the view steps back one row unless it was on the first. For
                ' example, deleting index 2 of 5 shows index 1 of the 4 that remain.
                If intfila = 0 Then
                    ActualizarTexto(intfila)
                Else
                    intfila -= 1
                    ActualizarTexto(intfila)
                End If
                GBCount.Text = "Registro " & intfila + 1 & " de " & dt.Rows.Count

            End If


        Catch ex As Exception
            MsgBox("Sistema: " & ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub

    ''' <summary>
    ''' A linear scan comparing column 0 as a string. When several rows match, the last one ends up
    ''' displayed, and no match leaves the boxes as they were. intfila is not changed, so navigation
    ''' and the counter continue from the earlier position.
    ''' </summary>
    Private Sub Buscar(ByVal texto As String)
        For i As Integer = 0 To dt.Rows.Count - 1
            If CStr(dt.Rows(i)(0)) = texto Then
                ActualizarTexto(i)
            End If
        Next
    End Sub
    Private Sub BtnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscar.Click
        ' The search text is passed unchanged, so it must equal a stored code exactly.
        Buscar(txtbuscar.Text)
    End Sub

End Class
