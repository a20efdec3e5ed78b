''' <summary>
''' Keeps the list of machines in Maquinas. The list box is refilled from the table on load, after
''' each successful add and after each remove, so it shows the table's ids in Id_PC order.
''' </summary>
Public Class FrmPCs

    Private Sub FrmPCs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cargar_PCs()
    End Sub

    Private Sub Cargar_PCs()
        LstPCs.Items.Clear()
        Cargar_Tabla("Select Id_PC from Maquinas order by Id_PC")
        ' The rows are read right after the SELECT, because the next Cargar_Tabla call from any
        ' form replaces dt.
        For Each fila As DataRow In dt.Rows
            LstPCs.Items.Add(fila(0))
        Next
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        If TxtPC.Text = "" Then
            MsgBox("Faltan Datos", MsgBoxStyle.Information, "C@bineitor Control v1.0")
            Exit Sub
        End If
        Try
            ' If the insert fails, the clearing and the reload are skipped, so the typed id stays
            ' in the box and can be corrected.
            Cargar_Tabla("INSERT INTO Maquinas VALUES(?)", TxtPC.Text)
            TxtPC.Text = ""
            Cargar_PCs()
        Catch ex As Exception
            MsgBox("Sistema SQL: " & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "C@bineitor Control v1.0")
        End Try
    End Sub

    Private Sub BtnQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuitar.Click
        ' With no PC selected the id is empty and no row matches.
        Cargar_Tabla("DELETE FROM Maquinas WHERE Id_PC = ?", CStr(LstPCs.SelectedItem))
        Cargar_PCs()
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

End Class
