Public Class DatosTests
    Inherits Prueba

    Private Shared Sub Usuario(ByVal nombre As String, ByVal obs As String)
        Cargar_Tabla("INSERT INTO Usuarios VALUES('" & UCase(Left(nombre, 3)) & "', '" & nombre & "', 'Perez', '15/03/1990', 36, 'mail', '" & obs & "')")
    End Sub

    <Fact>
    Public Sub VentanaPrincipalMuestraPCsLibresYFiltraUsuarios()
        Usuario("Ana", "cliente frecuente")
        Usuario("Beto", "paga al contado")
        Usuario("Bruno", "nuevo")
        Dim f As FrmAlquiler = Principal()
        Assert.Equal("Ingreso: " & Date.Today.ToString("dddd - dd") & " de " & Date.Today.ToString("MMMM"), f.Text)
        Assert.Equal({"PC01", "PC02", "PC03", "PC04", "PC05"}, f.DTGPCs.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        Assert.All(f.DTGPCs.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal("LIBRE", r.Cells(4).Value))
        Assert.Equal(3, f.LstUsers.Items.Count)
        f.TxtFiltro.Text = "B"
        Assert.Equal({"Beto", "Bruno"}, f.LstUsers.Items.Cast(Of String))
        Enter(f, "TxtFiltro_KeyPress")
        Assert.Equal("BET", f.TxtUser.Text)
        Assert.Equal("paga al contado", f.TxtObs.Text)
    End Sub
End Class
