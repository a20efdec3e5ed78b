Public Class FrmLiberarPC

    ''' <summary>
    ''' Shows the rental that Cargar_Liberar has just left in PC, Codigo, H_i and H_f. The form keeps
    ''' its own copy in the text boxes, since another release may overwrite the shared values while
    ''' it is open.
    ''' </summary>
    Private Sub FrmLiberarPC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Fin As String = H_f
        ' An open-time rental holds "LIBRE" as its end: it ends now, on the main form's clock.
        If Fin = "LIBRE" Then Fin = Now.ToString("hh:mm")
        ' Times are "hh:mm" on a 12-hour clock, so an end before the start is 12 hours on.
        Dim Minutos As Integer = TimeSpan.Parse(Fin).TotalMinutes - TimeSpan.Parse(H_i).TotalMinutes
        If Minutos < 0 Then Minutos += 12 * 60
        TxtPC.Text = PC
        TxtUser.Text = Codigo
        TxtInicio.Text = H_i
        TxtFin.Text = Fin
        TxtTiempo.Text = (Minutos \ 60).ToString("00") & ":" & (Minutos Mod 60).ToString("00")
        If Gratis Then
            TxtImporte.Text = 0
        Else
            TxtImporte.Text = Calcular_Importe(Minutos \ 60, Minutos Mod 60)
        End If
        ' More time is added to a fixed end only.
        BtnContinuar.Enabled = H_f <> "LIBRE"
    End Sub

    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        Try
            Cargar_Tabla("INSERT INTO Alquiler VALUES(?, ?, ?, ?, ?, ?)", TxtUser.Text, TxtPC.Text, TxtInicio.Text, TxtFin.Text, Date.Today, CDbl(TxtImporte.Text))
            Me.Close()
        Catch ex As Exception
            MsgBox("Sistema SQL: " & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "C@bineitor Control v1.0")
        End Try
    End Sub

    ''' <summary>
    ''' DLGContinuar's Aceptar gives the PC back to the same rental with a later end, and nothing is
    ''' recorded until that rental is released again. Its Cancelar comes back here.
    ''' </summary>
    Private Sub BtnContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnContinuar.Click
        Dim DLGContinuar As New DLGContinuar
        If DLGContinuar.ShowDialog() = Windows.Forms.DialogResult.OK Then Me.Close()
    End Sub

End Class
