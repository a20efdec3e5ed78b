''' <summary>
''' Records and cancels earlier PC rentals. It fills a user list, a PC combo and a rental grid from
''' the database, then inserts or deletes rows in alquiler. Every query goes through
''' Modulo.Cargar_Tabla and is read back from the shared Modulo.dt, so each method reads Modulo.dt
''' before its next query replaces it. Choosing a name in LstUsers fills TxtUser with that user's
''' code. The duration combos CmbH and CmbM drive the amount in TxtImporte, and Modulo.Gratis turns
''' that amount into zero when saving.
''' </summary>
Public Class FrmAnteriores
    ''' <summary>
    ''' Loop counter shared by several methods; each loop sets it from zero, so no value carries
    ''' between calls.
    ''' </summary>
    Dim i As Integer
    Private Sub FrmAnteriores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Today's date is kept as text and saved later into the Fecha column exactly as shown.
        TxtFecha.Text = Date.Today
        Cargar_Usuarios()
        Cargar_Alquileres()

        Cargar_Pcs()
        TxtImporte.Text = ""
    End Sub
    Private Sub Cargar_Alquileres()
        ' Each reload rebinds the grid, so inserts and deletes show up at once.
        Modulo.Cargar_Tabla("Select * from alquiler order by fecha")
        DTGAlq.DataSource = Modulo.dt
        ' Reads the same table the grid shows, so three rentals give "Cantidad de Registros: 3".
        LblRegistros.Text = "Cantidad de Registros: " & Modulo.dt.Rows.Count
    End Sub
    Private Sub Cargar_Usuarios()
        LstUsers.Items.Clear()
        Modulo.Cargar_Tabla("Select Cod_User,Nombre from Usuarios order by cod_user")
        For i = 0 To Modulo.dt.Rows.Count - 1
            ' Only names (column 1) are listed; the code is found again by name when one is
            ' picked.
            LstUsers.Items.Add(Modulo.dt.Rows(i).Item(1))
        Next
    End Sub
    Private Sub Cargar_Pcs()
        CmbPc.Items.Clear()
        Modulo.Cargar_Tabla("Select id_pc from maquinas order by id_pc")
        For i = 0 To Modulo.dt.Rows.Count - 1
            CmbPc.Items.Add(Modulo.dt.Rows(i).Item(0))
        Next
    End Sub
    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
    Private Sub TxtFiltro_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFiltro.KeyPress
        Try
            ' Enter picks the first listed user, which fires LstUsers_SelectedIndexChanged to fill
            ' TxtUser. An empty list makes SetSelected throw, and the message box below shows it.
            If Asc(e.KeyChar) = Keys.Enter Then
                LstUsers.SetSelected(0, True)
                CmbH.Focus()
            End If
        Catch ex As Exception
            MsgBox("Sistema: " & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "C@BINEITOR CONTROL v1.0")
        End Try
    End Sub
    Private Sub TxtFiltro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFiltro.TextChanged
        Modulo.Cargar_Tabla("SELECT * FROM Usuarios WHERE Nombre Like '" & Replace(TxtFiltro.Text, "'", "''") & "%' order by cod_user")
        LstUsers.Items.Clear()
        For i = 0 To Modulo.dt.Rows.Count - 1

            LstUsers.Items.Add(Modulo.dt.Rows(i).Item(1))
        Next
    End Sub
    Private Sub LstUsers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstUsers.SelectedIndexChanged
        ' Clearing the list leaves no selection, and the filter's table in Modulo.dt must stay as it
        ' is.
        If LstUsers.SelectedIndex = -1 Then Exit Sub
        Try
            Dim Name As String
            ' Every user is reloaded and matched by name; the loop doesn't stop, so if two users
            ' share a name the last one's code wins.
            Modulo.Cargar_Tabla("Select Cod_User,Nombre from Usuarios")
            Name = LstUsers.Items(LstUsers.SelectedIndex)
            For i = 0 To Modulo.dt.Rows.Count - 1
                If CStr(Modulo.dt.Rows(i).Item(1)) = Name Then
                    TxtUser.Text = Modulo.dt.Rows(i).Item(0)
                End If
            Next
        Catch ex As Exception
            MsgBox("Sistema: " & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "C@BINEITOR CONTROL v1.0")
        End Try
    End Sub
    Private Sub BtnQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuitar.Click
        Try
            ' Column 0 of the current row is shown for confirmation, and it is the same value
            ' deleted as Cod_User.
            Dim Name As String = DTGAlq.Item(0, DTGAlq.CurrentRow.Index).Value
            Dim sql As String
            Dim dtgIdx As Integer
            If MessageBox.Show("Desea Anular el Registro de Alquiler a nombre de: " & Name, "C@BINEITOR CONTROL v1.0", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                ' The user, PC, start and date tell this rental from the user's others.
                sql = "DELETE FROM alquiler WHERE Cod_User=? AND id_pc=? AND H_Inicio=? AND Fecha=?"
                dtgIdx = DTGAlq.CurrentRow.Index

                ' Grid columns 0, 1, 2 and 4 fill the four ? placeholders in order; column 3 is
                ' not used.
                Modulo.Cargar_Tabla(sql, DTGAlq.Item(0, dtgIdx).Value, DTGAlq.Item(1, dtgIdx).Value, DTGAlq.Item(2, dtgIdx).Value, DTGAlq.Item(4, dtgIdx).Value)
                Cargar_Usuarios()

                Cargar_Alquileres()
            End If
            ' Runs whether or not the user confirmed, so a row must be clicked again before the
            ' next delete.
            BtnQuitar.Enabled = False
        Catch ex As Exception
            MsgBox("Mensaje de Error: " & ex.Message, MsgBoxStyle.Critical, "C@BINEITOR CONTROL v1.0")
        End Try
    End Sub
    Private Sub DTGAlq_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DTGAlq.CellClick
        BtnQuitar.Enabled = True
        LblNombre.Text = Obtener_Nombre(DTGAlq.Item(0, DTGAlq.CurrentRow.Index).Value)
    End Sub
    Private Sub CmbM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbM.SelectedIndexChanged
        ' An empty hour box becomes 0, so CDbl gets a number.
        If CmbH.Text = "" Then CmbH.Text = 0
        ' The amount is recomputed from hours and minutes whenever either duration combo changes.
        TxtImporte.Text = Calcular_Importe(CDbl(CmbH.Text), CDbl(CmbM.Text))
    End Sub
    Private Sub CmbH_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbH.SelectedIndexChanged
        If CmbM.Text = "" Then CmbM.Text = 0
        TxtImporte.Text = Calcular_Importe(CDbl(CmbH.Text), CDbl(CmbM.Text))
    End Sub
    Private Sub OptPagado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptPagado.CheckedChanged
        TxtImporte.Visible = True
        Modulo.Gratis = False
    End Sub
    Private Sub OptG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptG.CheckedChanged
        ' CheckedChanged also fires on uncheck, so the flag is set only on check.
        If OptG.Checked Then
            TxtImporte.Hide()
            Modulo.Gratis = True

        End If
    End Sub
    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        ' Start time (Cmbhora, CmbMin) is separate from duration (CmbH, CmbM); any empty field
        ' blocks the save.
        If TxtUser.Text = "" Or CmbPc.Text = "" Or TxtImporte.Text = "" Or Cmbhora.Text = "" Or CmbMin.Text = "" Then
            MsgBox("Faltan Datos", MsgBoxStyle.Information, "C@bineitor Control v1.0")
        Else
            Guardar_datos()

        End If

    End Sub
    Private Sub Guardar_datos()
        Dim resultado As String

        ' Start "14:30" plus a duration of "1:45" gives an end time of "16:15" through SumarHoras.
        Dim Tiempo As String = Cmbhora.Text & ":" & CmbMin.Text

        resultado = SumarHoras(Tiempo, CmbH.Text & ":" & CmbM.Text)
        If Modulo.Gratis Then
            ' A free rental is stored with amount 0 whatever the box showed.
            TxtImporte.Text = "0"
        End If
        Try
            ' Str writes the amount with a '.' whatever the culture.
            Modulo.Cargar_Tabla("INSERT INTO Alquiler VALUES('" & Replace(TxtUser.Text, "'", "''") & "', '" & Replace(CmbPc.Text, "'", "''") & "','" & Tiempo & "','" & resultado & "','" & Replace(TxtFecha.Text, "'", "''") & "'," & Str(CDbl(TxtImporte.Text)) & ")")
            Modulo.dt.Dispose()
            Cargar_Alquileres()
            DTGAlq.Rows(Modulo.dt.Rows.Count - 1).Selected = True
            MessageBox.Show("Registro Guardado Satisfactoriamente", "C@bineitor Control v1.0", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' TxtImporte is left as it was, so the amount of the last save stays visible.
            CmbPc.Text = ""
            TxtUser.Text = ""
            CmbH.Text = ""
            CmbM.Text = ""
            Cmbhora.Text = ""
            CmbMin.Text = ""
        Catch ex As Exception
            MsgBox("Sistema SQL: " & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "C@bineitor Control v1.0")

        End Try
    End Sub
    ''' <summary>
    ''' Adds h2 to h1 on a fixed day and keeps only the time, so the result wraps past midnight:
    ''' 23:30 plus 1:45 gives "01:15". Both inputs must be "h:m" with integer parts, or
    ''' Integer.Parse throws.
    ''' </summary>
    Public Function SumarHoras(ByVal h1 As String, ByVal h2 As String) As String
        Dim partes() As String

        partes = h1.Split(":")
        Dim partes2() As String
        partes2 = h2.Split(":")

        ' definir la fecha como fija aunque 
        ' se puede definir con la función Today 
        Dim fecha As DateTime = New DateTime(1900, 1, 1, Integer.Parse(partes(0)), Integer.Parse(partes(1)), 0)

        fecha = fecha.AddHours(Integer.Parse(partes2(0)))
        fecha = fecha.AddMinutes(Integer.Parse(partes2(1)))
        Return fecha.ToString("HH:mm")
    End Function
    ''' <summary>
    ''' Builds "Nombre, Apellido (Edad)" for the first user whose code matches, for example "…, …
    ''' (20)". With no match or a failed query it returns Nothing, and the caller's label shows
    ''' empty.
    ''' </summary>
    Public Function Obtener_Nombre(ByVal cod As String) As String
        Dim nombre As String
        Dim i As Integer
        Try
            Modulo.Cargar_Tabla("Select Cod_user,Nombre,Apellido,Edad from Usuarios")
            For i = 0 To Modulo.dt.Rows.Count - 1
                If CStr(Modulo.dt.Rows(i).Item(0)) = cod Then
                    nombre = Modulo.dt.Rows(i).Item(1) & ", " & Modulo.dt.Rows(i).Item(2) & " (" & Modulo.dt.Rows(i).Item(3) & ")"
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox("Error del Sistema: " & ex.Message, MsgBoxStyle.Critical, "C@bineitor Control v.1.0")
        End Try
        Return nombre
    End Function
End Class
