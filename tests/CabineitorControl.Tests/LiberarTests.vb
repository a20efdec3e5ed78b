''' <summary>
''' Tests for ending rentals, each renting the main form's second PC and then freeing it by the
''' button, by the dialog's Continue, or by the end-of-rental timer. The billing form they open is
''' checked on its shown fields, and its Accept click is checked on what FrmAnteriores, FrmConsul or
''' the Alquiler table then hold. Modal windows are answered through Con, and the timer is fired by
''' hand because Principal leaves it stopped.
''' </summary>
Public Class LiberarTests
    Inherits Prueba

    ''' <summary>
    ''' Rents the second PC to a customer from the main window: fixed time where horas is given, open time
    ''' where it is Nothing.
    ''' </summary>
    Private Function Alquilar(ByVal inicio As String, ByVal horas As String, Optional ByVal minutos As String = "00") As FrmAlquiler
        Cargar_Tabla("INSERT INTO Usuarios VALUES('ANA', 'Ana', 'Perez', '15/03/1990', 36, 'mail', 'obs')")
        Dim f As FrmAlquiler = Principal()
        ' Row 1 is the second PC in the grid.
        f.DTGPCs.CurrentCell = f.DTGPCs.Rows(1).Cells(0)
        f.TxtFiltro.Text = "An"
        ' Enter sends a carriage-return key press to the filter box, so the customer matching "An"
        ' is chosen.
        Enter(f, "TxtFiltro_KeyPress")
        f.MTxtInicio.Text = inicio
        If horas Is Nothing Then
            f.BtnTiempoLibre.PerformClick()
        Else
            f.CmbH.SelectedItem = horas
            f.CmbM.SelectedItem = minutos
            f.BtnTiempoFijo.PerformClick()
        End If
        Return f
    End Function

    Private Shared Function Liberada() As FrmLiberarPC
        Return Application.OpenForms.OfType(Of FrmLiberarPC).Single()
    End Function

    Private Shared Function Mostrado(ByVal l As FrmLiberarPC) As String()
        Return {l.TxtPC.Text, l.TxtUser.Text, l.TxtInicio.Text, l.TxtFin.Text, l.TxtTiempo.Text, l.TxtImporte.Text}
    End Function

    Private Shared Function Fila(ByVal f As FrmAlquiler) As String()
        ' The main grid's columns are read as PC, user, start, end and state.
        Return f.DTGPCs.Rows(1).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray()
    End Function

    Private Shared Function Hora(ByVal minutos As Integer) As String
        ' Clear of the turn of a minute, so that the main form's clock reads the same.
        If Now.Second > 55 Then Threading.Thread.Sleep(5000)
        Return Now.AddMinutes(minutos).ToString("hh:mm")
    End Function

    <Fact>
    Public Sub AlquilerFijoLiberadoSeCobraYSeRegistra()
        ' A fixed time of 01:15 from 10:00 ends at 11:15.
        Dim f As FrmAlquiler = Alquilar("10:00", "01", "15")
        Assert.Equal({"PC02", "ANA", "10:00", "11:15", "OCUPADO"}, Fila(f))
        ' Yes answers the first modal window the click opens.
        Con(Sub() f.BtnLiberar.PerformClick(), Si)
        Assert.Equal({"PC02", "NoUser", "00:00", "00:00", "LIBRE"}, Fila(f))
        Dim l As FrmLiberarPC = Liberada()
        Assert.Equal({"PC02", "ANA", "10:00", "11:15", "01:15", "1.3"}, Mostrado(l))
        l.BtnAceptar.PerformClick()
        ' Accepting records the rental and closes the billing form.
        Assert.True(l.IsDisposed)
        Dim a As FrmAnteriores = Abrir(Of FrmAnteriores)()
        Assert.Equal({"ANA", "PC02", "10:00", "11:15", CStr(Date.Today), "1.3"}, a.DTGAlq.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(x) CStr(x.Value)))
        Dim c As FrmConsul = Abrir(Of FrmConsul)()
        ' Carriage returns are dropped so the lines match on LF alone.
        Assert.Contains("REGISTROS: 1" & vbLf & "TOTAL S/.  1.3", c.RText.Text.Replace(vbCr, ""))
    End Sub

    <Fact>
    Public Sub AlquilerLibreTerminaAlLiberarse()
        ' The start is 25 minutes back, so freeing now bills 00:25.
        Dim inicio As String = Hora(-25)
        Dim f As FrmAlquiler = Alquilar(inicio, Nothing)
        ' In open time the end column reads LIBRE instead of an hour.
        Assert.Equal("LIBRE", Fila(f)(3))
        Con(Sub() f.BtnLiberar.PerformClick(), Si)
        Assert.Equal({"PC02", "ANA", inicio, Now.ToString("hh:mm"), "00:25", "0.5"}, Mostrado(Liberada()))
        ' Continuing is only offered for a fixed time, so the test expects it off here.
        Assert.False(Liberada().BtnContinuar.Enabled)
    End Sub

    <Fact>
    Public Sub AlquilerGratisSeRegistraEnCero()
        Cargar_Tabla("INSERT INTO Usuarios VALUES('BET', 'Beto', 'Diaz', '15/03/1990', 36, 'mail', 'obs')")
        Dim f As FrmAlquiler = Principal()
        f.OptG.Checked = True
        Assert.True(Modulo.Gratis)
        ' After disposal the default instance is created again, so Alquilar gets a new main form.
        f.Dispose()
        f = Alquilar("10:00", "01", "15")
        f.OptG.Checked = True
        Con(Sub() f.BtnLiberar.PerformClick(), Si)
        ' Free mode bills nothing, yet the rental is still recorded, with an amount of zero.
        Assert.Equal("0", Liberada().TxtImporte.Text)
        Liberada().BtnAceptar.PerformClick()
        Assert.Equal(0.0, FuncionSQL("SUM", "Importe", "Alquiler"))
        Assert.Equal(1.0, FuncionSQL("COUNT", "*", "Alquiler"))
    End Sub

    <Fact>
    Public Sub HoraCumplidaLiberaLaPC()
        ' The second row holds PC03, which its row number does not give.
        Cargar_Tabla("DELETE FROM Maquinas WHERE Id_PC = 'PC01'")
        ' Starting 75 minutes back with 01:15 booked makes the rental end now, so the next tick
        ' frees it.
        Dim f As FrmAlquiler = Alquilar(Hora(-75), "01", "15")
        Assert.Equal({"Hora Cumplida para: PC03, Liberacion Completa"}, Con(Sub() Evento(f, "TmrControl_Tick", EventArgs.Empty), Ok))
        Assert.Equal({"PC03", "LIBRE"}, {Fila(f)(0), Fila(f)(4)})
        ' Index 0 and indexes 4 and up keep the PC, time and amount.
        Assert.Equal({"PC03", "01:15", "1.3"}, Mostrado(Liberada()).Where(Function(x, i) i = 0 Or i >= 4))
    End Sub

    <Fact>
    Public Sub ContinuarDaMasTiempoYCobraDesdeElInicio()
        ' Starting 105 minutes back puts a 01:15 rental 30 minutes past its end, so 30 more
        ' minutes end it now.
        Dim inicio As String = Hora(-105)
        Dim f As FrmAlquiler = Alquilar(inicio, "01", "15")
        Con(Sub() f.BtnLiberar.PerformClick(), Si)
        Dim l As FrmLiberarPC = Liberada()
        Con(Sub() l.BtnContinuar.PerformClick(), Sub(d)
                                                       CType(d, DLGContinuar).CmbM.Text = "30"
                                                       CType(d, DLGContinuar).OK_Button.PerformClick()
                                                   End Sub)
        Assert.True(l.IsDisposed)
        Assert.Equal({"PC02", "ANA", inicio, Now.ToString("hh:mm"), "OCUPADO"}, Fila(f))
        ' Continuing records nothing yet; the charge waits for the final release.
        Assert.Equal(0.0, FuncionSQL("COUNT", "*", "Alquiler"))
        Con(Sub() Evento(f, "TmrControl_Tick", EventArgs.Empty), Ok)
        ' The bill covers the whole 01:45 from the first start.
        Assert.Equal({"PC02", "ANA", inicio, Now.ToString("hh:mm"), "01:45", "1.8"}, Mostrado(Liberada()))
    End Sub

    <Fact>
    Public Sub ContinuarCanceladoDejaRegistrarComoEra()
        Dim f As FrmAlquiler = Alquilar("10:00", "01", "15")
        Con(Sub() f.BtnLiberar.PerformClick(), Si)
        Dim l As FrmLiberarPC = Liberada()
        ' Cancelling the dialog leaves the PC freed and the billing form open.
        Con(Sub() l.BtnContinuar.PerformClick(), Sub(d) CType(d, DLGContinuar).Cancel_Button.PerformClick())
        Assert.Equal("LIBRE", Fila(f)(4))
        l.BtnAceptar.PerformClick()
        Cargar_Tabla("Select H_Final, Importe from Alquiler")
        ' The record keeps the first end and amount.
        Assert.Equal({"11:15", "1.3"}, dt.Rows(0).ItemArray.Select(Function(x) CStr(x)))
    End Sub
End Class
