''' <summary>
''' Drives the user, past-rental and main-window forms the way an operator would, by setting
''' controls, clicking buttons and raising their key and click handlers. It then checks both what
''' the forms show and what the tables hold afterwards. Usuario seeds users with literal SQL, and
''' Anterior prepares the past-rental form that two tests share.
''' </summary>
Public Class DatosTests
    Inherits Prueba

    Private Shared Sub Usuario(ByVal nombre As String, ByVal obs As String)
        ' The code is the first three letters of the name in capitals, e.g. Beto gives BET.
        ' Surname, birth date and age are fixed, so tests can match on them.
        Cargar_Tabla("INSERT INTO Usuarios VALUES('" & UCase(Left(nombre, 3)) & "', '" & nombre & "', 'Perez', '15/03/1990', 36, 'mail', '" & obs & "')")
    End Sub

    <Fact>
    Public Sub VentanaPrincipalMuestraPCsLibresYFiltraUsuarios()
        Usuario("Ana", "cliente frecuente")
        Usuario("Beto", "paga al contado")
        Usuario("Bruno", "nuevo")
        Dim f As FrmAlquiler = Principal()
        ' The caption holds today's weekday, day number and month name in the current culture.
        Assert.Equal("Ingreso: " & Date.Today.ToString("dddd - dd") & " de " & Date.Today.ToString("MMMM"), f.Text)
        ' The grid starts with the database's five machines. With nothing rented, each one shows
        ' LIBRE in the fifth column.
        Assert.Equal({"PC01", "PC02", "PC03", "PC04", "PC05"}, f.DTGPCs.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        Assert.All(f.DTGPCs.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal("LIBRE", r.Cells(4).Value))
        Assert.Equal(3, f.LstUsers.Items.Count)
        f.TxtFiltro.Text = "B"
        ' The filter B keeps Beto and Bruno and drops Ana.
        Assert.Equal({"Beto", "Bruno"}, f.LstUsers.Items.Cast(Of String))
        Enter(f, "TxtFiltro_KeyPress")
        ' Enter in the filter box takes the first match, Beto, and shows his code and notes.
        Assert.Equal("BET", f.TxtUser.Text)
        Assert.Equal("paga al contado", f.TxtObs.Text)
        ' A shutdown closes the window; the user's close only hides it.
        Dim cierre As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        Evento(f, "FrmAlquiler_FormClosing", cierre)
        Assert.False(cierre.Cancel)
        f.Close()
        ' The form is neither visible nor disposed, because the user's close was turned into a
        ' hide.
        Assert.False(f.Visible Or f.IsDisposed)
    End Sub

    <Fact>
    Public Sub UsuarioNuevoSeGuardaConCodigoEdadYFecha()
        Dim f As New FrmAdminUsers
        ' Showing the form on an empty Usuarios table raises exactly one message, which is
        ' answered with Ok.
        Assert.Single(Con(Sub() f.Show(), Ok))
        f.BtnNuevo.PerformClick()
        f.TxtNomb.Text = "juan carlos"
        ' Enter after each box moves the entry on; the names read back below come out capitalised.
        Enter(f, "TxtNomb_KeyPress")
        f.TxtApell.Text = "perez"
        Enter(f, "TxtApell_KeyPress")
        f.TxtMail.Text = "jcp"
        Enter(f, "TxtMail_KeyPress")
        f.MTxtNac.Text = "15/03/1990"
        f.TxtObs.Text = "cliente nuevo"
        Assert.Equal({"Registro Agregado Satisfactoriamente"}, Con(Sub() f.BtnGuardar.PerformClick(), Ok))
        Dim g As FrmAdminUsers = Abrir(Of FrmAdminUsers)()
        ' The code is built from the typed names, and only this one result is pinned down here.
        Assert.Equal("JUPJ", g.TxtCod.Text)
        ' Read back through a fresh form: each word of the name is capitalised, and the bare mail
        ' name has a domain added.
        Assert.Equal("Juan Carlos", g.TxtNomb.Text)
        Assert.Equal("Perez", g.TxtApell.Text)
        Assert.Equal("jcp@hotmail.com", g.TxtMail.Text)
        Assert.Equal("15/03/1990", g.MTxtNac.Text)
        ' Age counts years only: today's year minus 1990, whatever the month.
        Assert.Equal(CStr(Date.Today.Year - 1990), g.TxtEdad.Text)
        Assert.Equal("cliente nuevo", g.TxtObs.Text)
    End Sub

    <Fact>
    Public Sub UsuarioSinNombreNoSeGuarda()
        Usuario("Ana", "x")
        Dim f As FrmAdminUsers = Abrir(Of FrmAdminUsers)()
        f.BtnNuevo.PerformClick()
        Assert.Equal({"Faltan Datos del Usuario"}, Con(Sub() f.BtnGuardar.PerformClick(), Ok))
        Cargar_Tabla("Select * from Usuarios")
        ' The missing-name message appears, and the table still holds only Ana's row.
        Assert.Equal(1, dt.Rows.Count)
    End Sub

    <Fact>
    Public Sub UsuariosSeRecorrenBuscanModificanYEliminan()
        Usuario("Ana", "a")
        Usuario("Beto", "b")
        Usuario("Carla", "c")
        Dim f As FrmAdminUsers = Abrir(Of FrmAdminUsers)()
        Assert.Equal("Registro 1 de 3", f.GBCount.Text)
        f.BtnUltimo.PerformClick()
        Assert.Equal("CAR", f.TxtCod.Text)
        f.BtnSig.PerformClick()
        ' Sig on the last record stays there, at 3 of 3.
        Assert.Equal("Registro 3 de 3", f.GBCount.Text)
        f.BtnAnterior.PerformClick()
        Assert.Equal("BET", f.TxtCod.Text)
        f.BtnPrimero.PerformClick()
        Assert.Equal("ANA", f.TxtCod.Text)
        f.txtbuscar.Text = "CAR"
        Evento(f, "BtnBuscar_Click", EventArgs.Empty)
        Assert.Equal("Carla", f.TxtNomb.Text)
        ' The search shows Carla but leaves the position at the first record, so Sig goes to the
        ' second record, BET, which is the one updated below.
        f.BtnSig.PerformClick()
        f.BtnModificar.PerformClick()
        f.TxtNomb.Text = "Roberto"
        f.MTxtNac.Text = ""
        ' An empty birth date makes the confirmed update fail with a Sistema message.
        Assert.StartsWith("Sistema: ", Con(Sub() f.BtnUpdate.PerformClick(), Si, Ok).Last())
        f.MTxtNac.Text = "01/02/2000"
        f.TxtMail.Text = "beto@correo.com"
        Enter(f, "TxtMail_KeyPress")
        f.TxtObs.Text = "paga al contado"
        Assert.Equal({"Desea Actualizar el Registro: BET", "Actualizacion Satisfactoria"}, Con(Sub() f.BtnUpdate.PerformClick(), Si, Ok))
        Cargar_Tabla("Select Nombre, Fech_Nac, Edad, Email, Observacion from Usuarios where Cod_User = 'BET'")
        Assert.Equal("Roberto", dt.Rows(0)(0))
        ' The date typed as dd/MM/yyyy, 01/02/2000, is stored as 1 February 2000, and Edad comes
        ' back as a Long.
        Assert.Equal(#2/1/2000#, dt.Rows(0)(1))
        Assert.Equal(CLng(Date.Today.Year - 2000), dt.Rows(0)(2))
        Assert.Equal({"beto@correo.com", "paga al contado"}, {dt.Rows(0)(3), dt.Rows(0)(4)})
        Con(Sub() f.BtnEliminar.PerformClick(), Si)
        ' Deleting Beto returns the form to the first record, and the count drops to 2.
        Assert.Equal("Registro 1 de 2", f.GBCount.Text)
        Assert.Equal("ANA", f.TxtCod.Text)
        Cargar_Tabla("Select Cod_User from Usuarios order by Cod_User")
        Assert.Equal({"ANA", "CAR"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
    End Sub

    ''' <summary>
    ''' Alquileres Anteriores with a rental for Ana from 10:20 for 01:30, on pc where it is given.
    ''' </summary>
    Private Shared Function Anterior(ByVal pc As String) As FrmAnteriores
        Usuario("Ana", "a")
        Dim f As FrmAnteriores = Abrir(Of FrmAnteriores)()
        f.TxtFiltro.Text = "An"
        Enter(f, "TxtFiltro_KeyPress")
        ' Passing Nothing leaves the form without a PC, which AlquilerAnteriorSinPCNoSeAgrega
        ' relies on.
        If pc IsNot Nothing Then f.CmbPc.SelectedItem = pc
        f.Cmbhora.SelectedItem = "10"
        f.CmbMin.SelectedItem = "20"
        ' A start of 10:20 and a length of 01:30 give an end of 11:50. The amount is 1.5: one hour
        ' plus 0.5 for 30 minutes.
        f.CmbH.SelectedItem = "01"
        f.CmbM.SelectedItem = "30"
        Return f
    End Function

    <Fact>
    Public Sub AlquilerAnteriorSeAgregaMuestraYQuita()
        ' A rental from yesterday is already present, so after the save the grid holds two rows
        ' and the new one is second.
        Cargar_Tabla("INSERT INTO Alquiler VALUES('ANA', 'PC03', '08:00', '09:00', ?, 1)", Date.Today.AddDays(-1))
        ' Saved under a culture with a decimal comma.
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' Under es-ES, 1.5 prints as 1,5, yet the saved amount must still read back as 1.5.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Dim f As FrmAnteriores = Nothing
        Try
            f = Anterior("PC03")
            Assert.Equal({"Registro Guardado Satisfactoriamente"}, Con(Sub() f.BtnAgregar.PerformClick(), Ok))
        Finally
            ' The culture is restored even if the save throws, so later tests run under the usual
            ' culture.
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        Assert.Equal("Cantidad de Registros: 2", f.LblRegistros.Text)
        Dim fila As DataGridViewRow = f.DTGAlq.Rows(1)
        Assert.Equal({"ANA", "PC03", "10:20", "11:50"}, Enumerable.Range(0, 4).Select(Function(i) CStr(fila.Cells(i).Value)))
        Assert.Equal(Date.Today, fila.Cells(4).Value)
        Assert.Equal(1.5, fila.Cells(5).Value)
        ' The save has emptied the hours, and minutes come first.
        f.CmbM.SelectedItem = "15"
        ' 15 minutes with the hours emptied gives 0.3, the 1 to 15 bracket.
        Assert.Equal("0.3", f.TxtImporte.Text)
        f.DTGAlq.CurrentCell = fila.Cells(0)
        Evento(f, "DTGAlq_CellClick", New DataGridViewCellEventArgs(0, 1))
        ' The cell click fills the label with name, surname and age.
        Assert.Equal("Ana, Perez (36)", f.LblNombre.Text)
        Con(Sub() f.BtnQuitar.PerformClick(), Si)
        ' Quitar deletes the selected new row, leaving only the 08:00 rental.
        Assert.Equal("08:00", Assert.Single(f.DTGAlq.Rows.Cast(Of DataGridViewRow)).Cells(2).Value)
    End Sub

    <Fact>
    Public Sub AlquilerAnteriorSinPCNoSeAgrega()
        Dim f As FrmAnteriores = Anterior(Nothing)
        Assert.Equal({"Faltan Datos"}, Con(Sub() f.BtnAgregar.PerformClick(), Ok))
        Assert.Equal(0, f.DTGAlq.Rows.Count)
    End Sub

    <Fact>
    Public Sub VentanaPrincipalAbreUsuariosAnterioresYAcercaDe()
        Usuario("Ana", "a")
        Dim f As FrmAlquiler = Principal()
        Dim descripcion As String = ""
        ' Each screen closes with its own Cerrar, and the main window disposes it.
        Dim pantallas As New List(Of Form)
        Dim cerrar As Action(Of Form) = Sub(u)
                                            pantallas.Add(u)
                                            ' The Users screen closes with BtnSalir and every
                                            ' other screen with BtnCerrar.
                                            CType(u.Controls.Find(If(TypeOf u Is FrmAdminUsers, "BtnSalir", "BtnCerrar"), True).Single(), Button).PerformClick()
                                        End Sub
        Assert.Equal({"Administración de Usuarios"}, Con(Sub() f.BtnUsuarios.PerformClick(), cerrar))
        Dim nuevo As String = ""
        Assert.Equal({"Administración de Usuarios"}, Con(Sub() f.BtnNuevo.PerformClick(), Sub(u)
                                                                                              nuevo = CType(u, FrmAdminUsers).BtnNuevo.Text
                                                                                              cerrar(u)
                                                                                          End Sub))
        ' Nuevo opens Users already in new-record mode, with its own Nuevo button reading
        ' Cancelar.
        Assert.Equal("Cancelar", nuevo)
        Assert.Equal({"Alquileres no Registrados"}, Con(Sub() f.BtnAlqAnt.PerformClick(), cerrar))
        Assert.Equal({"PCs"}, Con(Sub() f.BtnPCs.PerformClick(), cerrar))
        Assert.Equal({"Servicios"}, Con(Sub() f.BtnService.PerformClick(), cerrar))
        Assert.Equal({"Consultas"}, Con(Sub() f.BtnConsultas.PerformClick(), cerrar))
        Assert.Equal({"Egresos"}, Con(Sub() f.BtnEgresos.PerformClick(), cerrar))
        ' Each screen is disposed once it has closed.
        Assert.All(pantallas, Sub(u) Assert.True(u.IsDisposed, u.Text))
        Assert.Equal({"Acerca de ..."}, Con(Sub() f.BtnCerrar.PerformClick(), Sub(a)
                                                                                 descripcion = CType(a, About).TextBoxDescription.Text
                                                                                 a.DialogResult = DialogResult.Cancel
                                                                             End Sub))
        ' The About box shows the assembly's description attribute.
        Assert.Equal(GetType(FrmAlquiler).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyDescriptionAttribute), False).Cast(Of Reflection.AssemblyDescriptionAttribute).Single().Description, descripcion)
    End Sub
End Class
