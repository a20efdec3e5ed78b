''' <summary>
''' Runs a rental board for a room of machines, with one grid row per machine holding its id, user
''' code, start time, end time and a LIBRE or OCUPADO state. A customer is picked from a name list
''' that narrows as the filter is typed, and a fixed or open rental is started; Tipo_Tiempo writes
''' it into the selected row. On each tick TmrControl releases any occupied row whose end time
''' equals the current clock, through the same Cargar_Liberar used by the release button. That
''' method copies the row into shared variables before the release screen opens. Moving a rental
''' takes two clicks, with MCancel holding the state between them, and most handlers share the loop
''' counter i and the last query result in dt.
''' </summary>
Public Class FrmAlquiler
    ''' <summary>
    ''' Loop counter shared by every For Me.i loop in the form; it holds no meaning between calls.
    ''' </summary>
    Private i As Integer
    ''' <summary>
    ''' True between the two clicks of BtnMover, while a rental has been picked up and is waiting to
    ''' be placed on another row.
    ''' </summary>
    Dim MCancel As Boolean = False

    ''' <summary>
    ''' Closing by the user only hides the form, so both timers keep running. The tray icon's
    ''' double-click shows it again. Any other close, such as a shutdown, goes ahead.
    ''' </summary>
    Private Sub FrmAlquiler_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Me.Visible = False
        NotifyIcon.BalloonTipText = "Se a Ocultado el Programa, DobleClick aqui para Mostrarlo"
        NotifyIcon.ShowBalloonTip(3)

    End Sub

    ''' <summary>
    ''' Each loader reloads dt and reads it right away, so neither relies on rows left by the other.
    ''' </summary>
    Private Sub FrmAlquiler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Ingreso: " & Date.Today.ToString("dddd - dd") & " de " & Date.Today.ToString("MMMM")
        ' "hh" is the 12-hour clock with no AM/PM, so 14:05 shows as 02:05. SumarHoras and
        ' TmrControl use the same format, which keeps their strings comparable.
        Me.MTxtInicio.Text = Now.ToString("hh:mm")
        Call Iniciar_Valores_Tabla()
        Call Cargar_Usuarios()
        Me.TmrHora.Enabled = True
        NotifyIcon.BalloonTipText = "Bienvenido al Sistema de Control de Cabinas"
        NotifyIcon.ShowBalloonTip(3)

    End Sub
    ''' <summary>
    ''' The rest of the form reads and writes cells by column number in this order: 0 id, 1 user, 2
    ''' start, 3 end, 4 state. Reordering the columns would break those accesses.
    ''' </summary>
    Private Sub Iniciar_Valores_Tabla()
        Call Cargar_Tabla("Select Id_PC from Maquinas") 'Cargar En dt
        Me.DTGPCs.Columns.Add("PCs", "PCs")
        Me.DTGPCs.Columns.Add("User", "User")
        Me.DTGPCs.Columns.Add("H_Incial", "Hora Inicial")
        Me.DTGPCs.Columns.Add("H_Final", "Hora Final")
        Me.DTGPCs.Columns.Add("Estado", "Estado")
        ' With no machines, Count - 1 is -1 and no rows are added.
        For Me.i = 0 To dt.Rows.Count - 1
            Me.DTGPCs.Rows.Add(dt.Rows(i).Item(0), "NoUser", "00:00", "00:00", "LIBRE")
        Next
        Me.TxtImporte.Text = ""

    End Sub

    ''' <summary>
    ''' Only names (column 1) go into the list; the user code is found later by matching the
    ''' selected name.
    ''' </summary>
    Private Sub Cargar_Usuarios()
        Me.LstUsers.Items.Clear()
        Call Cargar_Tabla("Select Cod_User,Nombre,Observacion from Usuarios order by cod_user")
        For Me.i = 0 To dt.Rows.Count - 1
            Me.LstUsers.Items.Add(dt.Rows(i).Item(1))
        Next

    End Sub

    ''' <summary>
    ''' Shows the About dialog modally; it does not close the form.
    ''' </summary>
    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Dim About As New About
        About.ShowDialog()

    End Sub

    ''' <summary>
    ''' Keeps the start field on the current clock; Tipo_Tiempo takes the rental's start from this
    ''' field.
    ''' </summary>
    Private Sub TmrHora_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrHora.Tick
        Me.MTxtInicio.Text = Now.ToString("hh:mm")

    End Sub

    ''' <summary>
    ''' Acts only on becoming checked; OptPagado shows the amount box again.
    ''' </summary>
    Private Sub OptG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptG.CheckedChanged
        If Me.OptG.Checked = True Then
            Me.TxtImporte.Hide()
            Gratis = True
        End If
    End Sub

    ''' <summary>
    ''' Enter has code 13, the same value as Keys.Enter. It selects the first filtered name, which
    ''' fills code and notes through SelectedIndexChanged; on an empty list SetSelected throws and
    ''' the Catch reports it.
    ''' </summary>
    Private Sub TxtFiltro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFiltro.KeyPress
        Try
            If Asc(e.KeyChar) = Keys.Enter Then
                Me.LstUsers.SetSelected(0, True)
                CmbH.Focus()
            End If

        Catch ex As Exception
            MsgBox("Sistema: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub
    Private Sub TxtFiltro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFiltro.TextChanged
        ' Runs on every keystroke, matching names that start with the typed text. Doubling single
        ' quotes keeps the text inside the SQL literal: O'Neil becomes 'O''Neil%'.
        Cargar_Tabla("SELECT * FROM Usuarios WHERE Nombre Like '" & Replace(Me.TxtFiltro.Text, "'", "''") & "%' order by cod_user")
        Me.LstUsers.Items.Clear()
        For Me.i = 0 To dt.Rows.Count - 1 Step 1
            ' SELECT * is used here, so the table's second column is taken as the name, as in
            ' Cargar_Usuarios.
            Me.LstUsers.Items.Add(dt.Rows(i).Item(1))
        Next

    End Sub

    Private Sub LstUsers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstUsers.SelectedIndexChanged
        ' Clearing the list leaves no selection, and the filter's table in dt must stay as it is.
        If Me.LstUsers.SelectedIndex = -1 Then Exit Sub
        Try
            ' Reloads every user, not just the filtered ones, then matches on the name. The loop
            ' does not stop at a match, so with duplicate names the last matching row supplies
            ' code and notes.
            Call Cargar_Tabla("Select Cod_User,Nombre,Observacion from Usuarios")
            Dim Filtro As String = CType(Me.LstUsers.Items.Item(Me.LstUsers.SelectedIndex), String)
            For Me.i = 0 To dt.Rows.Count - 1
                If CStr(dt.Rows(i).Item(1)) = Filtro Then
                    Me.TxtUser.Text = dt.Rows(i).Item(0)
                    Me.TxtObs.Text = dt.Rows(i).Item(2)
                End If
            Next
        Catch ex As Exception
            MsgBox("Sistema: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub BtnTiempoFijo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTiempoFijo.Click
        ' A fixed rental needs both a user and an amount.
        If Me.TxtUser.Text = "" Or Me.TxtImporte.Text = "" Then
            MsgBox("Se Requieren mas Datos para Esta Operación", MsgBoxStyle.Exclamation, "C@bineitor Control v1.0")
            Exit Sub
        End If
        Call Tipo_Tiempo(True)

    End Sub

    ''' <summary>
    ''' Adds a duration "H:M" to a clock time "hh:mm" and returns a 12-hour "hh:mm". For example
    ''' "11:30" plus "02:45" gives 14:15, returned as "02:15". The date part is dropped, so a sum
    ''' past midnight wraps. Parse throws on non-numeric parts, and the constructor throws unless
    ''' h1's hour is 0–23 and its minute 0–59.
    ''' </summary>
    Function SumarHoras(ByVal h1 As String, ByVal h2 As String) As String
        Dim i1 As String() = h1.Split(":")
        Dim i2 As String() = h2.Split(":")
        Dim fecha As DateTime = New DateTime(1900, 1, 1, Integer.Parse(i1(0)), Integer.Parse(i1(1)), 0)
        fecha = fecha.AddHours(Integer.Parse(i2(0)))
        fecha = fecha.AddMinutes(Integer.Parse(i2(1)))
        Return fecha.ToString("hh:mm")

    End Function

    ''' <summary>
    ''' Needs a current grid row. It writes user code, start, end and OCUPADO into that row, then
    ''' locks the entry panels and clears the inputs for the next customer.
    ''' </summary>
    Private Sub Tipo_Tiempo(ByVal Fijo As Boolean)
        Me.GBPUser.Enabled = False
        Me.GBTAlq.Enabled = False
        Me.DTGPCs.Item(1, Me.DTGPCs.CurrentRow.Index).Value = Me.TxtUser.Text
        Me.DTGPCs.Item(2, Me.DTGPCs.CurrentRow.Index).Value = Me.MTxtInicio.Text
        If Fijo = True Then
            Me.DTGPCs.Item(3, Me.DTGPCs.CurrentRow.Index).Value = SumarHoras(Me.MTxtInicio.Text, Me.CmbH.Text & ":" & Me.CmbM.Text)
        Else
            ' An open rental's end is "LIBRE", which never equals a clock string, so TmrControl
            ' never releases it.
            Me.DTGPCs.Item(3, Me.DTGPCs.CurrentRow.Index).Value = "LIBRE"

        End If
        Me.DTGPCs.Item(4, Me.DTGPCs.CurrentRow.Index).Value = "OCUPADO"
        Me.BtnLiberar.Enabled = True
        Me.BtnCambiar.Enabled = True
        Me.ChkLock.Enabled = True
        Me.BtnMover.Enabled = True
        Me.TxtUser.Text = ""
        Me.TxtImporte.Text = ""
        Me.CmbH.Text = "00"
        Me.CmbM.Text = "00"
        Me.TxtObs.Text = ""


    End Sub

    Private Sub BtnTiempoLibre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTiempoLibre.Click
        ' An open rental needs only a user, not an amount.
        If Me.TxtUser.Text = "" Then
            MsgBox("Se Requieren el Nombre de Usuario", MsgBoxStyle.Exclamation, "C@bineitor Control v1.0")
            Exit Sub
        End If
        Call Tipo_Tiempo(False)

    End Sub

    Private Sub DTGPCs_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DTGPCs.CellClick
        ' Column 4 decides the panel state: an occupied row enables release, cancel, lock and
        ' move. A free row is reset through Inicial_Valor, which also reloads the user list.
        If Me.DTGPCs.Item(4, Me.DTGPCs.CurrentRow.Index).Value = "OCUPADO" Then
            Me.GBPUser.Enabled = False
            Me.GBTAlq.Enabled = False
            Me.BtnLiberar.Enabled = True
            Me.BtnCambiar.Enabled = True
            Me.ChkLock.Enabled = True
            If MCancel = True Then
                Me.BtnMover.Enabled = False
            End If
            Me.BtnMover.Enabled = True
        Else
            Call Inicial_Valor(Me.DTGPCs.CurrentRow.Index)
            ' While a move is in progress, Move stays enabled on a free row so the second click
            ' can place the rental there.
            If MCancel = True Then
                Me.BtnMover.Enabled = True
            Else
                Me.BtnMover.Enabled = False
            End If
            Me.BtnLiberar.Enabled = False
            Me.BtnCambiar.Enabled = False
            Me.ChkLock.Enabled = False
        End If

    End Sub

    Private Sub BtnLiberar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLiberar.Click
        Dim Opc As DialogResult
        Opc = MessageBox.Show("Desea Liberar la PC Seleccionada?", "C@bineitor Control v1.0", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        ' Apart from the final focus call, the reset below matches Inicial_Valor; Cargar_Liberar
        ' has already cleared the row.
        If Opc = Windows.Forms.DialogResult.Yes Then
            Call Cargar_Liberar(Me.DTGPCs.CurrentRow.Index)
            Me.GBPUser.Enabled = True
            Me.TxtUser.Text = ""
            Me.TxtFiltro.Text = ""
            Me.TxtFiltro.Enabled = True
            Call Cargar_Usuarios()
            Me.TxtObs.Text = ""
            Me.MTxtInicio.ReadOnly = True
            Me.GBTAlq.Enabled = True
            Me.CmbH.Text = "00"
            Me.CmbM.Text = "00"
            Me.TxtImporte.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' PC, Codigo, H_i and H_f, and the row in index, are taken before the row is reset, so they
    ''' still hold the rental's values when FrmLiberarPC opens. FrmLiberarPC is shown modeless, so the caller keeps running.
    ''' </summary>
    Private Sub Cargar_Liberar(ByVal index As Integer)
        Dim FrmLiberarPC As New FrmLiberarPC
        Modulo.index = index
        PC = Me.DTGPCs.Item(0, index).Value
        Codigo = Me.DTGPCs.Item(1, index).Value
        H_i = Me.DTGPCs.Item(2, index).Value
        H_f = Me.DTGPCs.Item(3, index).Value
        ' Column 0 keeps the machine's own id.
        Me.DTGPCs.Item(0, index).Value = PC
        Me.DTGPCs.Item(1, index).Value = "NoUser"
        Me.DTGPCs.Item(2, index).Value = "00:00"
        Me.DTGPCs.Item(3, index).Value = "00:00"
        Me.DTGPCs.Item(4, index).Value = "LIBRE"
        FrmLiberarPC.Show()

    End Sub

    Private Sub CmbH_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbH.SelectedIndexChanged
        ' The amount is recomputed whenever hours change; CDbl throws if either combo holds
        ' non-numeric text.
        Me.TxtImporte.Text = Calcular_Importe(CDbl(CmbH.Text), CDbl(CmbM.Text))

    End Sub
    Private Sub CmbM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbM.SelectedIndexChanged
        ' Same recomputation when minutes change, so both combos always feed the amount.
        Me.TxtImporte.Text = Calcular_Importe(CDbl(CmbH.Text), CDbl(CmbM.Text))

    End Sub

    Private Sub OptPagado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptPagado.CheckedChanged
        Me.TxtImporte.Visible = True
        ' Paid rentals show the amount box again and clear the shared Gratis flag.
        Gratis = False
    End Sub

    Private Sub TmrControl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrControl.Tick
        ' Each tick compares every occupied row's end time with the current "hh:mm".
        ' Cargar_Liberar sets the row to LIBRE, so a row that stays matching for the rest of that
        ' minute is released only once.
        For Me.i = 0 To Me.DTGPCs.Rows.Count - 1
            If Me.DTGPCs.Item(4, i).Value = "OCUPADO" And Me.DTGPCs.Item(3, i).Value = Now.ToString("hh:mm") Then
                Call Cargar_Liberar(i)
                ' Brings the form back from the tray so the notice is seen.
                Me.Visible = True
                MsgBox("Hora Cumplida para: " & Me.DTGPCs.Item(0, i).Value & ", Liberacion Completa", MsgBoxStyle.Information, "C@bineitor Control v1.0")
            End If
        Next

    End Sub

    Private Sub BtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuevo.Click
        Dim FrmAdminUsers As New FrmAdminUsers
        ' The screen opens in new-user mode: its Nuevo is clicked once it is on screen.
        AddHandler FrmAdminUsers.Shown, Sub() FrmAdminUsers.BtnNuevo.PerformClick()
        FrmAdminUsers.ShowDialog()
        ' A form closed after ShowDialog is hidden, not disposed, so it is disposed here.
        FrmAdminUsers.Dispose()
    End Sub

    ''' <summary>
    ''' Clears columns 1–4 and keeps column 0, the machine id, then resets the entry panel and puts
    ''' the cursor in the filter.
    ''' </summary>
    Private Sub Inicial_Valor(ByVal index As Integer)
        Me.DTGPCs.Item(1, index).Value = "NoUser"
        Me.DTGPCs.Item(2, index).Value = "00:00"
        Me.DTGPCs.Item(3, index).Value = "00:00"
        Me.DTGPCs.Item(4, index).Value = "LIBRE"
        Me.GBPUser.Enabled = True
        Me.TxtUser.Text = ""
        Me.TxtFiltro.Text = ""
        Me.TxtFiltro.Enabled = True
        Call Cargar_Usuarios()
        Me.TxtObs.Text = ""
        Me.MTxtInicio.ReadOnly = True
        Me.GBTAlq.Enabled = True
        Me.CmbH.Text = "00"
        Me.CmbM.Text = "00"
        Me.TxtImporte.Text = ""
        Me.TxtFiltro.Focus()

    End Sub

    Private Sub BtnCambiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCambiar.Click
        Dim Opc As DialogResult
        Opc = MessageBox.Show("Desea Cancelar el Alquiler Seleccionado?", "C@BINEITOR CONTROL v1.0", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If Opc = Windows.Forms.DialogResult.Yes Then
            ' Cancelling only resets the row; unlike Liberar, it fills no shared values and opens
            ' no release screen.
            Call Inicial_Valor(Me.DTGPCs.CurrentRow.Index)
            Me.BtnLiberar.Enabled = False
            Me.BtnCambiar.Enabled = False
            Me.BtnMover.Enabled = False

        End If
    End Sub

    Private Sub BtnPCs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPCs.Click
        Dim FrmPCs As New FrmPCs
        ' Each management screen is opened modally and disposed once it closes, as with
        ' FrmAdminUsers.
        FrmPCs.ShowDialog()
        FrmPCs.Dispose()

    End Sub

    Private Sub BtnService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnService.Click
        Dim FrmServicios As New FrmServicios
        FrmServicios.ShowDialog()
        FrmServicios.Dispose()

    End Sub

    Private Sub BtnUsuarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUsuarios.Click
        Dim FrmUsuarios As New FrmAdminUsers
        FrmUsuarios.ShowDialog()
        FrmUsuarios.Dispose()

    End Sub

    Private Sub BtnAlqAnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlqAnt.Click
        Dim FrmAnteriores As New FrmAnteriores
        FrmAnteriores.ShowDialog()
        FrmAnteriores.Dispose()

    End Sub

    Private Sub MTxtInicio_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MTxtInicio.MouseDoubleClick
        ' Unlocks the start time for manual editing; releasing or resetting a row sets ReadOnly
        ' back.
        Me.MTxtInicio.ReadOnly = False

    End Sub

    ''' <summary>
    ''' The first click, after confirmation, saves user, start, end and source row into shared
    ''' variables, locks other actions and swaps the icon. The second click places the rental on the
    ''' current row.
    ''' </summary>
    Private Sub BtnMover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMover.Click
        Dim Opc As Boolean
        If MCancel = False Then
            Opc = MessageBox.Show("Desea Mover al Usuario: " & Me.DTGPCs.Item(1, Me.DTGPCs.CurrentRow.Index).Value, "C@BINEITOR CONTROL v1.0", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes
            If Opc = True Then
                Hinicial = Me.DTGPCs.Item(2, Me.DTGPCs.CurrentRow.Index).Value
                HFinal = Me.DTGPCs.Item(3, Me.DTGPCs.CurrentRow.Index).Value
                User = Me.DTGPCs.Item(1, Me.DTGPCs.CurrentRow.Index).Value
                index = Me.DTGPCs.CurrentRow.Index
                Me.BtnCambiar.Enabled = False
                Me.BtnLiberar.Enabled = False
                Me.GBPUser.Enabled = False
                Me.GBTAlq.Enabled = False
                Me.BtnMover.Image = My.Resources.document_up
                MCancel = True
            Else
                Exit Sub
            End If
        Else
            ' An occupied target is refused and MCancel stays True, so another row can be chosen.
            ' Choosing the source row itself is refused too, since it is still OCUPADO.
            Opc = Me.DTGPCs.Item(4, Me.DTGPCs.CurrentRow.Index).Value = "OCUPADO"
            If Opc = True Then
                MessageBox.Show("La " & Me.DTGPCs.Item(0, Me.DTGPCs.CurrentRow.Index).Value & " Esta Ocupada, No se puede Mover", "C@BINEITOR CONTROL v1.0", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The source row, remembered in index, is cleared before the saved values are written
            ' to the target.
            Me.DTGPCs.Item(1, index).Value = "NoUser"
            Me.DTGPCs.Item(2, index).Value = "00:00"
            Me.DTGPCs.Item(3, index).Value = "00:00"
            Me.DTGPCs.Item(4, index).Value = "LIBRE"
            Me.DTGPCs.Item(1, Me.DTGPCs.CurrentRow.Index).Value = User
            Me.DTGPCs.Item(2, Me.DTGPCs.CurrentRow.Index).Value = Hinicial
            Me.DTGPCs.Item(3, Me.DTGPCs.CurrentRow.Index).Value = HFinal
            Me.DTGPCs.Item(4, Me.DTGPCs.CurrentRow.Index).Value = "OCUPADO"
            ' Restores the icon and buttons and leaves move mode.
            Me.BtnMover.Image = My.Resources.document_refresh
            Me.BtnCambiar.Enabled = True
            Me.BtnLiberar.Enabled = True
            Me.GBPUser.Enabled = False
            Me.GBTAlq.Enabled = False
            MCancel = False
        End If

    End Sub

    Private Sub NotifyIcon_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon.MouseDoubleClick
        ' Brings back the form hidden by FormClosing.
        Me.Visible = True

    End Sub

    Private Sub BtnConsultas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConsultas.Click
        Dim FrmConsul As New FrmConsul
        FrmConsul.ShowDialog()
        FrmConsul.Dispose()

    End Sub

    Private Sub BtnEgresos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEgresos.Click
        Dim FrmEgresos As New FrmEgresos
        FrmEgresos.ShowDialog()
        FrmEgresos.Dispose()

    End Sub
End Class
