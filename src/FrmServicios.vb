''' <summary>
''' Records a sale of a service to a user. Both combos are filled from the database, the operator
''' types a quantity and a total, and one row dated today goes into OtrosIngDiarios. After a save,
''' the selections and the boxes are cleared for the next sale.
''' </summary>
Public Class FrmServicios

    ''' <summary>
    ''' Each combo is bound to its own table: Cargar_Tabla gives dt a new one on every call. Nothing
    ''' is picked until the operator chooses.
    ''' </summary>
    Private Sub FrmServicios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cargar_Tabla("Select Cod_Tipo_ing, Nombre from Itms_otros_Ing order by Nombre")
        CmbServicio.DisplayMember = "Nombre"
        CmbServicio.ValueMember = "Cod_Tipo_ing"
        CmbServicio.DataSource = dt
        ' Binding selects the first row by default, and setting -1 undoes that, so an untouched
        ' combo is caught by the check in BtnGuardar.
        CmbServicio.SelectedIndex = -1
        Cargar_Tabla("Select Cod_User, Nombre from Usuarios order by Nombre")
        CmbUser.DisplayMember = "Nombre"
        CmbUser.ValueMember = "Cod_User"
        CmbUser.DataSource = dt
        CmbUser.SelectedIndex = -1
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        If CmbServicio.SelectedIndex = -1 Or CmbUser.SelectedIndex = -1 Or TxtCantidad.Text = "" Or TxtTotal.Text = "" Then
            MsgBox("Faltan Datos", MsgBoxStyle.Information, "C@bineitor Control v1.0")
            Exit Sub
        End If
        Try
            ' SelectedValue is the ValueMember column, meaning the code rather than the displayed
            ' name. With no column list, the five values fill the table's columns in the table's
            ' own order.
            Cargar_Tabla("INSERT INTO OtrosIngDiarios VALUES(?, ?, ?, ?, ?)", CmbServicio.SelectedValue, CmbUser.SelectedValue, Date.Today, CInt(TxtCantidad.Text), CDbl(TxtTotal.Text))
            MessageBox.Show("Registro Guardado Satisfactoriamente", "C@bineitor Control v1.0", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CmbServicio.SelectedIndex = -1
            CmbUser.SelectedIndex = -1
            TxtCantidad.Text = ""
            TxtTotal.Text = ""
        Catch ex As Exception
            MsgBox("Sistema SQL: " & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "C@bineitor Control v1.0")
        End Try
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

End Class
