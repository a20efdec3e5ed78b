''' <summary>
''' Tests for the side windows: adding and removing PCs in FrmPCs, selling services in FrmServicios
''' and entering expenses in FrmEgresos. Each is checked through the main grid or FrmConsul's
''' reports, and each blank field is checked to be rejected with "Faltan Datos" and no row written.
''' The fresh database holds PC01 to PC05.
''' </summary>
Public Class PantallasTests
    Inherits Prueba

    <Fact>
    Public Sub PCsSeAgreganYQuitan()
        Dim p As FrmPCs = Abrir(Of FrmPCs)()
        p.TxtPC.Text = "PC06"
        p.BtnAgregar.PerformClick()
        ' The new PC is listed after the five existing ones.
        Assert.Equal({"PC01", "PC02", "PC03", "PC04", "PC05", "PC06"}, p.LstPCs.Items.Cast(Of String))
        Dim f As FrmAlquiler = Principal()
        ' The main form shows it as a sixth row, free.
        Assert.Equal({"PC06", "LIBRE"}, {f.DTGPCs.Rows(5).Cells(0).Value, f.DTGPCs.Rows(5).Cells(4).Value})
        ' Disposing the form lets the next Principal build a new one that reads the PCs again.
        f.Dispose()
        p.LstPCs.SelectedItem = "PC06"
        p.BtnQuitar.PerformClick()
        Assert.Equal(5, p.LstPCs.Items.Count)
        ' Removal shows in both the list and the grid.
        Assert.Equal(5, Principal().DTGPCs.Rows.Count)
    End Sub

    <Fact>
    Public Sub PCSinIdNoSeAgrega()
        Dim p As FrmPCs = Abrir(Of FrmPCs)()
        ' With no id typed, only the missing-data message appears.
        Assert.Equal({"Faltan Datos"}, Con(Sub() p.BtnAgregar.PerformClick(), Ok))
        Assert.Equal(5.0, FuncionSQL("COUNT", "*", "Maquinas"))
    End Sub

    <Fact>
    Public Sub ServiciosVendidosSalenEnLosReportes()
        Cargar_Tabla("INSERT INTO Usuarios VALUES('ANA', 'Ana', 'Perez', '15/03/1990', 36, 'mail', 'a')")
        Cargar_Tabla("INSERT INTO Usuarios VALUES('BET', 'Beto', 'Diaz', '15/03/1990', 36, 'mail', 'b')")
        Dim s As FrmServicios = Abrir(Of FrmServicios)()
        ' Each sale gives service, customer first name, quantity and total.
        For Each venta In {({"Copias", "Ana", "10", "1.5"}), ({"Escaneo", "Beto", "2", "2"})}
            s.CmbServicio.Text = venta(0)
            s.CmbUser.Text = venta(1)
            s.TxtCantidad.Text = venta(2)
            s.TxtTotal.Text = venta(3)
            Assert.Equal({"Registro Guardado Satisfactoriamente"}, Con(Sub() s.BtnGuardar.PerformClick(), Ok))
        Next
        Dim c As FrmConsul = Abrir(Of FrmConsul)()
        c.BtnAmbos.PerformClick()
        ' Beto's sale appears as a report line with his code, today's date, quantity 2 and total
        ' 2.
        Assert.Matches("4 +BET +" & CStr(Date.Today) & " +2 +2 *\n", Informe(c))
        ' The totals are 1.5 plus 2, which is 3.5.
        Assert.Contains("REGISTROS: 2" & vbLf & "TOTAL S/.  3.5", Informe(c))
        c.BtnGeneral.PerformClick()
        Assert.Contains("TOTAL DE SERVICIOS  : S/.3.5", Informe(c))
    End Sub

    <Fact>
    Public Sub ServicioSinCantidadNoSeGuarda()
        Cargar_Tabla("INSERT INTO Usuarios VALUES('ANA', 'Ana', 'Perez', '15/03/1990', 36, 'mail', 'a')")
        Dim s As FrmServicios = Abrir(Of FrmServicios)()
        s.CmbServicio.Text = "Copias"
        s.CmbUser.Text = "Ana"
        s.TxtTotal.Text = "1"
        ' The quantity is left blank.
        Assert.Equal({"Faltan Datos"}, Con(Sub() s.BtnGuardar.PerformClick(), Ok))
        Assert.Equal(0.0, FuncionSQL("COUNT", "*", "OtrosIngDiarios"))
    End Sub

    <Fact>
    Public Sub EgresosSeRestanEnLosReportes()
        ' A rental of 5 dated today gives the general report some income.
        Cargar_Tabla("INSERT INTO Alquiler VALUES('ANA', 'PC01', '10:00', '11:00', ?, 5)", Date.Today)
        Dim g As FrmEgresos = Abrir(Of FrmEgresos)()
        For Each gasto In {({"Luz", "1.5"}), ({"Papel", "2"})}
            g.TxtConcepto.Text = gasto(0)
            g.TxtCantidad.Text = gasto(1)
            Assert.Equal({"Registro Guardado Satisfactoriamente"}, Con(Sub() g.BtnGuardar.PerformClick(), Ok))
        Next
        Dim c As FrmConsul = Abrir(Of FrmConsul)()
        c.BtnEgresos.PerformClick()
        ' The Papel expense is listed with today's date and amount 2.
        Assert.Matches("2 +" & CStr(Date.Today) & " +Papel +2 *\n", Informe(c))
        Assert.Contains("REGISTROS: 2" & vbLf & "TOTAL S/.  3.5", Informe(c))
        c.BtnGeneral.PerformClick()
        Assert.Contains("TOTAL DE EGRESOS    : S/.3.5", Informe(c))
        ' Net is the rental's 5 less the 3.5 of expenses, which is 1.5.
        Assert.Contains("TOTAL LIQUIDO       : S/.1.5", Informe(c))
    End Sub

    <Fact>
    Public Sub EgresoSinCantidadNoSeGuarda()
        Dim g As FrmEgresos = Abrir(Of FrmEgresos)()
        g.TxtConcepto.Text = "Luz"
        Assert.Equal({"Faltan Datos"}, Con(Sub() g.BtnGuardar.PerformClick(), Ok))
        ' The amount is left blank, so nothing is saved.
        Assert.Equal(0.0, FuncionSQL("COUNT", "*", "Egresos"))
    End Sub
End Class
