Imports System.Drawing.Printing

''' <summary>
''' xUnit builds the class afresh for each test, so every test starts from the constructor's rows.
''' Rentals of 1 and 1.3 today plus 0.5 on Otro make 2.8, services are 1.5 today and 2 on Otro, and
''' there is one expense of 0.5 today.
''' </summary>
Public Class ConsultasTests
    Inherits Prueba

    ' Another day of this year.
    Private ReadOnly Otro As Date = If(Date.Today.DayOfYear > 10, Date.Today.AddDays(-10), Date.Today.AddDays(10))

    ''' <summary>
    ''' Rentals on two dates, a service on each, and an expense today, as the forms write them.
    ''' </summary>
    Public Sub New()
        Cargar_Tabla("INSERT INTO Usuarios VALUES('ANA', 'Ana', 'Perez', '15/03/1990', 36, 'mail', 'a')")
        Cargar_Tabla("INSERT INTO Usuarios VALUES('BET', 'Beto', 'Diaz', '15/03/1990', 36, 'mail', 'b')")
        ' This rental goes in as literal SQL, with Date.Today turned into text by the current
        ' culture, while the other rows pass a Date parameter. The reports therefore see both ways
        ' a date can reach the table.
        Cargar_Tabla("INSERT INTO Alquiler VALUES('ANA', 'PC01', '10:00', '11:00', '" & Date.Today & "', 1)")
        Cargar_Tabla("INSERT INTO Alquiler VALUES(?, ?, ?, ?, ?, ?)", "BET", "PC02", "10:30", "11:45", Date.Today, 1.3)
        Cargar_Tabla("INSERT INTO Alquiler VALUES(?, ?, ?, ?, ?, ?)", "ANA", "PC02", "09:00", "09:30", Otro, 0.5)
        Cargar_Tabla("INSERT INTO OtrosIngDiarios VALUES(?, ?, ?, ?, ?)", 2, "ANA", Date.Today, 10, 1.5)
        Cargar_Tabla("INSERT INTO OtrosIngDiarios VALUES(?, ?, ?, ?, ?)", 4, "BET", Otro, 1, 2)
        Cargar_Tabla("INSERT INTO Egresos (Fecha, Concepto, Cantidad) VALUES(?, ?, ?)", Date.Today, "Luz", 0.5)
    End Sub

    ''' <summary>
    ''' Each expected row must fill a line of its own. Every single space in it may match a run of
    ''' spaces, which allows for column padding. The footer must give the record count and the sum.
    ''' </summary>
    Private Shared Sub Total(ByVal c As FrmConsul, ByVal registros As Integer, ByVal suma As String, ByVal ParamArray filas() As String)
        For Each fila As String In filas
            Assert.Matches("\n" & fila.Replace(" ", " +") & " *\n", Informe(c))
        Next
        Assert.Contains("REGISTROS: " & registros & vbLf & "TOTAL S/.  " & suma, Informe(c))
    End Sub

    <Fact>
    Public Sub ReportesGenerales()
        Dim c As FrmConsul = Abrir(Of FrmConsul)()
        ' The default report lists every rental: 3 records, 1 + 1.3 + 0.5 = 2.8.
        Total(c, 3, "2.8", "ANA PC01 10:00 11:00 " & Date.Today & " 1")
        c.RBPorUser.Checked = True
        ' Grouped by user: Ana has 1 + 0.5 = 1.5 and Beto has 1.3.
        Total(c, 2, "2.8", "ANA Ana 1.5", "BET Beto 1.3")
        c.RBPMaq.Checked = True
        ' Grouped by machine: PC01 has 1 and PC02 has 1.3 + 0.5 = 1.8.
        Total(c, 2, "2.8", "PC01 1", "PC02 1.8")
        c.RBFechas.Checked = True
        ' Grouped by date: today has 1 + 1.3 = 2.3 and Otro has 0.5.
        Total(c, 2, "2.8", Date.Today & " 2.3", Otro & " 0.5")
    End Sub

    <Fact>
    Public Sub ReportesEnFecha()
        Dim antes As Date = Otro.AddYears(-1)
        ' This rental falls on the same day and month as Otro, one year earlier. Only a filter on
        ' the whole date keeps the two apart.
        Cargar_Tabla("INSERT INTO Alquiler VALUES(?, ?, ?, ?, ?, ?)", "BET", "PC01", "08:00", "08:30", antes, 0.7)
        Dim c As FrmConsul = Abrir(Of FrmConsul)()
        c.DTPHoy.Value = Otro
        Total(c, 1, "0.5", Otro & " ANA PC02 09:00 09:30 0.5")
        c.DTPHoy.Value = antes
        Total(c, 1, "0.7", antes & " BET PC01 08:00 08:30 0.7")
        c.DTPHoy.Value = Date.Today
        ' Today has two rentals, 1 + 1.3 = 2.3, and only one of their lines is checked.
        Total(c, 2, "2.3", Date.Today & " BET PC02 10:30 11:45 1.3")
        c.RBUserFech.Checked = True
        ' In this grouping the date comes out as stored, yyyy-MM-dd, rather than in the culture's
        ' short form.
        Total(c, 2, "2.3", "Beto BET PC02 " & Date.Today.ToString("yyyy-MM-dd") & " 1.3")
        c.RBMaqFech.Checked = True
        Total(c, 2, "2.3", "PC01 1", "PC02 1.3")
    End Sub

    <Fact>
    Public Sub ConsultaSQL()
        ' A rental with no end time yet.
        Cargar_Tabla("INSERT INTO Alquiler (Cod_User, Id_PC, H_Inicio, Fecha, Importe) VALUES ('BET', 'PC03', '12:00', ?, 1)", Otro)
        Dim c As FrmConsul = Abrir(Of FrmConsul)()
        ' Going by the order of the inserted values, 5 picks the sixth column, the amount. The
        ' totals below are sums of that column.
        Dim columna As Action(Of Form) = Sub(f)
                                             f.Controls.OfType(Of TextBox).Single().Text = "5"
                                             f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                         End Sub
        Con(Sub() c.BtnSQL.PerformClick(), columna)
        ' Four rows, 1 + 1.3 + 0.5 + 1 = 3.8, so the query in the box returns every rental,
        ' including the one with no end time.
        Total(c, 4, "3.8")
        ' An Access #month/day/year# literal. Only Otro's two rentals, 0.5 + 1 = 1.5, match it.
        c.TxtSQL.Text = "Select * From Alquiler Where Fecha = #" & Otro.Month & "/" & Otro.Day & "/" & Otro.Year & "#"
        Con(Sub() c.BtnSQL.PerformClick(), columna)
        Total(c, 2, "1.5", "ANA PC02 09:00 09:30 " & Otro & " 0.5", "BET PC03 12:00 " & Otro & " 1")
        ' The column prompt cancelled.
        Assert.StartsWith("Error no Controlado: ", Con(Sub() c.BtnSQL.PerformClick()).Last())
    End Sub

    <Fact>
    Public Sub ReportesConRango()
        Dim c As FrmConsul = Abrir(Of FrmConsul)()
        c.BtnService.PerformClick()
        ' Today's one service sale, with quantity 10 and total 1.5, is listed with the user's
        ' name.
        Total(c, 1, "1.5", "2 Copias " & Date.Today.ToString("yyyy-MM-dd") & " Ana 10 1.5")
        c.BtnEgresos.PerformClick()
        Total(c, 1, "0.5")
        c.BtnAmbos.PerformClick()
        ' Ambos prints the rentals (2.3 today) and the services (1.5 today) and adds them in a
        ' summary line.
        Total(c, 2, "2.3")
        Total(c, 1, "1.5")
        Assert.Contains("Resumen de Ingresos: S/.2.3 + S/.1.5 = S/.3.8", Informe(c))
        c.DTPDesde.Value = Otro
        c.DTPHasta.Value = Otro
        c.BtnGeneral.PerformClick()
        Assert.Contains("TOTAL DE ALQUILERES : S/.0.5" & vbLf & "TOTAL DE SERVICIOS  : S/.2" & vbLf & "TOTAL DE EGRESOS    : S/.0", Informe(c))
        c.DTPDesde.Value = Date.Today
        c.DTPHasta.Value = Date.Today
        c.BtnGeneral.PerformClick()
        ' Today, net: rentals 2.3 + services 1.5 - expense 0.5 = 3.3.
        Assert.Contains("TOTAL LIQUIDO       : S/.3.3", Informe(c))
        ' A range that starts in another year.
        c.DTPDesde.Value = Otro.AddYears(-1)
        c.DTPHasta.Value = Otro.AddYears(1)
        c.BtnGeneral.PerformClick()
        ' The range spans both dates the constructor used, so it covers all three rentals, 2.8.
        Assert.Contains("TOTAL DE ALQUILERES : S/.2.8", Informe(c))
    End Sub

    <Fact>
    Public Sub InformeSeGuardaYSeVePrevio()
        Dim c As FrmConsul = Abrir(Of FrmConsul)()
        ' A fresh file name per run, so an older file cannot satisfy the check.
        Dim archivo As String = IO.Path.Combine(IO.Path.GetTempPath(), "informe-" & Guid.NewGuid().ToString() & ".txt")
        Con(Sub() c.BtnGuardar.PerformClick(), Sub(d)
                                                    d.Controls.OfType(Of ComboBox).First(Function(x) x.Text = "").Text = archivo
                                                    d.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                                End Sub)
        ' The report uses bare line feeds, so the file is compared after carriage returns are
        ' dropped.
        Assert.Equal(Informe(c), IO.File.ReadAllText(archivo).Replace(vbCr, ""))
        IO.File.Delete(archivo)
        Dim paginas As Integer = 0
        ' Counting drawn pages shows whether the preview actually rendered the document.
        AddHandler c.PrintDocument1.PrintPage, Sub(s, e) paginas += 1
        Dim vista As Form = Nothing
        Dim previo As Action(Of Form) = Sub(d)
                                            vista = d
                                            ' The preview draws its pages once it is on screen.
                                            For intento As Integer = 1 To 250
                                                If paginas > 0 Then Exit For
                                                Application.DoEvents()
                                                Threading.Thread.Sleep(20)
                                            Next
                                            ' Cancelling closes the preview, so the button click
                                            ' can return.
                                            d.DialogResult = DialogResult.Cancel
                                        End Sub
        Assert.Single(Con(Sub() c.BtnPrevio.PerformClick(), previo))
        Assert.IsType(Of PrintPreviewDialog)(vista)
        Assert.True(paginas > 0)
        ' Imprimir after Previo sends a job to the printer (the CUPS PDF printer that CI sets up), and
        ' a Previo after that draws its pages again and prints nothing.
        Dim trabajo As Integer = UltimoTrabajo()
        ' The print dialog is accepted with its default button.
        Assert.Single(Con(Sub() c.BtnImprimir.PerformClick(), Sub(d) d.AcceptButton.PerformClick()))
        Assert.True(UltimoTrabajo() > trabajo)
        trabajo = UltimoTrabajo()
        paginas = 0
        Assert.Single(Con(Sub() c.BtnPrevio.PerformClick(), previo))
        Assert.True(paginas > 0)
        Assert.Equal(trabajo, UltimoTrabajo())
    End Sub

    ''' <summary>
    ''' The number of the newest job that CUPS holds, done or not, or 0.
    ''' </summary>
    Private Shared Function UltimoTrabajo() As Integer
        ' Completed jobs are listed too, so the highest job number still rises when a job finishes
        ' before it is checked.
        Dim lpstat As Process = Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim trabajos As String() = lpstat.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        lpstat.WaitForExit()
        ' Each line starts with queue-number, e.g. "queue-12 ..." gives 12. The last dash is used,
        ' so a queue name that holds dashes still works.
        Return trabajos.Select(Function(t) CInt(t.Split(" "c)(0).Split("-"c).Last())).DefaultIfEmpty(0).Max()
    End Function
End Class
