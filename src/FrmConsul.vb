' Runs queries over rental, service and expense tables and writes each result into RText as a
' fixed-width text listing, followed by a row count and a summed amount. Option buttons, date
' pickers and buttons each build a query string and pass it to Reporte, which calls Cargar_Tabla,
' lays out the columns and rows of dt, and then calls SumaTotal with the zero-based index of the
' column to add. Picker dates are reordered with Extrae and placed between # marks. FInicial and
' FFinal hold the picker text and are rewritten in place, so most handlers set them back from the
' pickers afterwards. RText can be saved as plain text, and the text of Controls(5) can be
' previewed or printed page by page through DibujarPagina.
Imports System.Drawing.Printing

Public Class FrmConsul
    ''' <summary>
    ''' Form-level loop counters shared by Reporte, SumaTotal and BtnAmbos. Each of these finishes
    ''' its own loops before calling the next, so the sharing only works while that order holds.
    ''' </summary>
    Dim i, j As Integer
    ''' <summary>
    ''' Hold the raw text of DTPDesde and DTPHasta. The range buttons rewrite them in month-first
    ''' order for one query and then restore them.
    ''' </summary>
    Dim FInicial, FFinal As String
    Dim Fecha As String
    ''' <summary>
    ''' Running total for SumaTotal. It is reset to zero after it is printed, so each report starts
    ''' from nothing.
    ''' </summary>
    Dim SumTotal As Double

    Private Sub FrmConsul_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the full rental listing as soon as the form opens. Column 5 is passed as the
        ' amount column of the SELECT * result.
        Call Reporte("Select * from alquiler order by fecha", 5, "General", "Todos los Ingresos hasta Hoy")
        ' Seeds the range fields so the range buttons work before either picker has changed.
        FInicial = DTPDesde.Text
        FFinal = DTPHasta.Text
    End Sub

    ''' <summary>
    ''' Adds the value at the index columna_importe in every row of dt.Rows, then appends the row
    ''' count and the total. An empty result prints 0 registros and a total of 0.
    ''' </summary>
    Private Sub SumaTotal(ByVal columna_importe As Integer)
        For i = 0 To dt.Rows.Count - 1
            SumTotal = dt.Rows(i).Item(columna_importe) + SumTotal    'AQUI VA LA POSICION DE LA COLUMNA IMPORTER
        Next
        RText.Text += vbNewLine & "REGISTROS: " & dt.Rows.Count
        RText.Text += vbNewLine & "TOTAL S/.  " & SumTotal
        SumTotal = 0
    End Sub

    Private Sub Reporte(ByVal Sql As String, ByVal Col_Import As Integer, ByVal Modo As String, ByVal Tipo As String)

        ' Assigning rather than appending clears the previous report before the new one is
        ' written.
        RText.Text = "Mis Cabinas" & vbNewLine & "Hoy: " & Date.Today & vbNewLine & vbNewLine
        RText.Text &= "Modo      : " & Modo & vbNewLine & "Se Muestra: " & Tipo & vbNewLine & vbNewLine

        ' The table must be loaded before the loops below, because they read column names and rows
        ' from dt.
        Call Cargar_Tabla(Sql)
        For i = 0 To dt.Columns.Count - 1
            ' UCase is applied to everything written so far plus the column name. The title and
            ' mode lines therefore also come out in capitals.
            RText.Text = UCase(RText.Text & dt.Columns(i).ColumnName) & Space(10 - dt.Columns(i).ColumnName.Length)
        Next
        RText.Text &= vbNewLine
        ' Six "* " pairs per column give 12 characters, which matches the 12-character width each
        ' column gets from Space.
        For i = 0 To 6 * dt.Columns.Count - 1
            RText.Text &= "* "
        Next
        RText.Text &= vbNewLine
        For i = 0 To dt.Rows.Count - 1
            For j = 0 To dt.Columns.Count - 1
                ' Appending "" turns the cell into a string, so Length gives its printed width. A
                ' 4-character value gets Space(6), which is 8 spaces, for a total width of 12.
                RText.Text = RText.Text & dt.Rows(i).Item(j) & Space(10 - (dt.Rows(i).Item(j) & "").Length)
            Next
            RText.Text &= vbNewLine
        Next
        For i = 0 To 6 * dt.Columns.Count - 1
            RText.Text &= "= "
        Next
        ' Called last because it reuses the field i, which the loops above have finished with.
        Call SumaTotal(Col_Import)
    End Sub

    ''' <summary>
    ''' Builds Espacios + 2 spaces: one space to start, plus one for each pass from 0 to Espacios.
    ''' For example, Space(4) gives 6 spaces. A value of -1 or less skips the loop and gives a
    ''' single space. Because of this, cells of up to 11 characters fill exactly 12 positions, and
    ''' longer cells overflow by their extra length plus one.
    ''' </summary>
    Function Space(ByVal Espacios As Integer) As String
        Dim i As Integer
        Dim s As String = " "
        For i = 0 To Espacios
            s = s.Insert(0, " ")
        Next
        Space = s
    End Function

    Private Sub RBTodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBTodo.CheckedChanged
        If RBTodo.Checked Then
            Call Reporte("Select * from alquiler order by fecha", 5, "General", "Todos los Ingresos hasta Hoy")
        End If
    End Sub

    Private Sub RBPorUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBPorUser.CheckedChanged
        If RBPorUser.Checked Then
            ' The amount column is 2 here, after Cod_User and Nombre.
            Call Reporte("SELECT DISTINCTROW Alquiler.Cod_User, Usuarios.Nombre, Sum(Alquiler.Importe) AS [Importe]" & _
                    "FROM Usuarios INNER JOIN Alquiler ON Usuarios.[Cod_User] = Alquiler.[Cod_User]" & _
                    "GROUP BY Alquiler.Cod_User, Usuarios.Nombre;", 2, "General", "Todos los Ingresos de Cada usuario")
        End If
    End Sub

    Private Sub RBPMaq_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBPMaq.CheckedChanged
        If RBPMaq.Checked Then
            ' Only Id_PC comes before the summed Importe, so the index is 1.
            Call Reporte("SELECT DISTINCT Alquiler.Id_PC, Sum(Alquiler.Importe) AS [Importe] FROM Usuarios " & _
                    "INNER JOIN Alquiler ON Usuarios.[Cod_User] = Alquiler.[Cod_User] " & _
                    "GROUP BY Alquiler.Id_PC;", 1, "General", "Ingreso Total de Cada PC")
        End If
    End Sub

    Private Sub RBFechas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBFechas.CheckedChanged
        If RBFechas.Checked Then
            ' Grouped by Fecha, so the index of the summed Importe is again 1.
            Call Reporte("SELECT DISTINCT Alquiler.Fecha, Sum(Alquiler.Importe) AS Importe " & _
                    "FROM Usuarios INNER JOIN Alquiler ON Usuarios.[Cod_User] = Alquiler.[Cod_User] " & _
                    "GROUP BY Alquiler.Fecha;", 1, "General", "Todos los Dias")
        End If
    End Sub

    Private Sub RBTodFech_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBTodFech.CheckedChanged
        If RBTodFech.Checked Then
            ' dd/MM/yyyy becomes MM/dd/yyyy, with the year the picker shows.
            Fecha = Extrae(DTPHoy.Text, 4, 3) & Extrae(DTPHoy.Text, 1, 3) & Extrae(DTPHoy.Text, 7, 4)
            ' Importe is the sixth of the six columns listed, which gives index 5. HAVING keeps
            ' only the day built into Fecha.
            Call Reporte("SELECT DISTINCT Alquiler.Fecha, Alquiler.Cod_User, Alquiler.Id_PC, Alquiler.H_Inicio, Alquiler.H_Final, " & _
                     "Alquiler.Importe FROM Usuarios INNER JOIN Alquiler ON Usuarios.[Cod_User] = Alquiler.[Cod_User] " & _
                     "GROUP BY Alquiler.Fecha, Alquiler.Cod_User, Alquiler.Id_PC, Alquiler.H_Inicio, Alquiler.H_Final, " & _
                     "Alquiler.Importe " & _
                     "HAVING (((Alquiler.Fecha)=#" & Fecha & " #)) " & _
                     "ORDER BY Alquiler.H_Inicio;", 5, "Consulta con Parametro", "Alquiler del dia: " & DTPHoy.Text)
        End If
    End Sub

    Private Sub DTPHoy_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPHoy.ValueChanged
        ' If RBTodFech was unchecked, checking it raises its CheckedChanged handler, which builds
        ' the same daily report. The call below then rebuilds that report for the new date in
        ' either case.
        RBTodFech.Checked = True
        Fecha = Extrae(DTPHoy.Text, 4, 3) & Extrae(DTPHoy.Text, 1, 3) & Extrae(DTPHoy.Text, 7, 4)
        Call Reporte("SELECT DISTINCT Alquiler.Fecha, Alquiler.Cod_User, Alquiler.Id_PC, Alquiler.H_Inicio, Alquiler.H_Final, " & _
                     "Alquiler.Importe FROM Usuarios INNER JOIN Alquiler ON Usuarios.[Cod_User] = Alquiler.[Cod_User] " & _
                     "GROUP BY Alquiler.Fecha, Alquiler.Cod_User, Alquiler.Id_PC, Alquiler.H_Inicio, Alquiler.H_Final, " & _
                     "Alquiler.Importe " & _
                     "HAVING (((Alquiler.Fecha)=#" & Fecha & " #)) " & _
                     "ORDER BY Alquiler.H_Inicio;", 5, "Consulta con Parametro", "Alquiler del dia: " & DTPHoy.Text)
    End Sub

    Private Sub RBUserFech_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBUserFech.CheckedChanged
        If RBUserFech.Checked Then
            Fecha = Extrae(DTPHoy.Text, 4, 3) & Extrae(DTPHoy.Text, 1, 3) & Extrae(DTPHoy.Text, 7, 4)
            ' Nombre, Cod_User, Id_PC, Fecha and Importe put the sum at index 4. Grouping by the
            ' formatted date merges all times on one day.
            Call Reporte("SELECT DISTINCTROW Usuarios.Nombre, First(Alquiler.Cod_User) AS Cod_User, First(Alquiler.Id_PC) AS Id_PC, " & _
                    "Format$([Alquiler].[Fecha],'Short Date') AS Fecha, Sum(Alquiler.Importe) AS Importe " & _
                    "FROM Usuarios INNER JOIN Alquiler ON Usuarios.[Cod_User] = Alquiler.[Cod_User] " & _
                    "GROUP BY Usuarios.Nombre, Format$([Alquiler].[Fecha],'Short Date') " & _
                    "HAVING (((Format$([Alquiler].[Fecha],'Short Date'))=#" & Fecha & "#));", _
                    4, "Consulta con Parametro", "Usuarios del dia: " & DTPHoy.Text)
        End If
    End Sub

    Private Sub RBMaqFech_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBMaqFech.CheckedChanged
        If RBMaqFech.Checked Then
            Fecha = Extrae(DTPHoy.Text, 4, 3) & Extrae(DTPHoy.Text, 1, 3) & Extrae(DTPHoy.Text, 7, 4)
            ' Unlike the other per-day queries, this one filters with WHERE before grouping, and
            ' Id_PC leaves Importe at index 1.
            Call Reporte("SELECT DISTINCT Alquiler.Id_PC, Sum(Alquiler.Importe) AS [Importe] FROM Usuarios " & _
                "INNER JOIN Alquiler ON Usuarios.[Cod_User] = Alquiler.[Cod_User] WHERE Fecha= #" & Fecha & "# GROUP BY Alquiler.Id_PC;", _
                1, "General", "Ingreso de PC's del dia: " & DTPHoy.Text)
        End If
    End Sub

    ''' <summary>
    ''' Saves RText as plain text, so any formatting is dropped. Errors from writing the file are
    ''' shown in a message box instead of propagating.
    ''' </summary>
    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        Dim SaveFileDialog1 As New SaveFileDialog
        With SaveFileDialog1
            .Filter = "Archivos de texto (*.txt)|*.txt|Todos los archivos (*.*)|*.*"
        End With
        Try
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                RText.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.PlainText)
            Else

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub BtnSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSQL.Click
        Dim ColImport As String
        ' The answer is passed to an Integer parameter. Cancel returns an empty string, and that
        ' or any non-numeric answer makes the conversion throw, which the Catch shows.
        Try
            ColImport = InputBox("Ingrese la Comlumna a Sumar", "Edicion SQL de C@ABINEITOR", "")
            ' The text in TxtSQL is run as typed. The number entered must be the zero-based index
            ' of the column to add up in that query's result.
            Call Reporte(TxtSQL.Text, ColImport, "SQL", "Consulta SQL")
        Catch ex As Exception
            MsgBox("Error no Controlado: " & ex.Message, MsgBoxStyle.Information, "Consultas de C@bineitor Control - Beta")
        End Try
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

    Private Sub BtnService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnService.Click
        ' Reorders both range dates the same way as the per-day handlers. Running this twice
        ' without a restore would swap day and month back.
        FInicial = Extrae(FInicial, 4, 3) & Extrae(FInicial, 1, 3) & Extrae(FInicial, 7, 4)
        FFinal = Extrae(FFinal, 4, 3) & Extrae(FFinal, 1, 3) & Extrae(FFinal, 7, 4)

        ' Cod, Nombre, Fecha, Cliente, Cantidad and Total put Total at index 5.
        Call Reporte("SELECT DISTINCTROW First(OtrosIngDiarios.Cod_Tipo_ing) AS Cod, Itms_otros_Ing.Nombre, " & _
                     "Format$([OtrosIngDiarios].[Fecha],'Short Date') AS Fecha, First(Usuarios.Nombre) AS Cliente, " & _
                     "First(OtrosIngDiarios.Cantidad) AS Cantidad, Sum(OtrosIngDiarios.Total) AS Total " & _
                     "FROM (Itms_otros_Ing INNER JOIN OtrosIngDiarios ON Itms_otros_Ing.[Cod_Tipo_ing] = OtrosIngDiarios.[Cod_Tipo_ing]) " & _
                     "INNER JOIN Usuarios ON OtrosIngDiarios.Cod_User = Usuarios.Cod_User " & _
                     "GROUP BY Itms_otros_Ing.Nombre, Format$([OtrosIngDiarios].[Fecha],'Short Date') " & _
                     "HAVING (((Format$([OtrosIngDiarios].[Fecha],'Short Date')) Between  #" & FInicial & "# AND #" & FFinal & "#));" _
                     , 5, "General", "Todos los Servicios")

        ' Restores the picker text so the next range button converts from day-first text again.
        FInicial = DTPDesde.Text
        FFinal = DTPHasta.Text
    End Sub

    ' IMPRIMIR E IMPRIMIR PREVIO
    Private Sub BtnPrevio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrevio.Click
        ' Mono's preview leaves its own controller on the document, and Mono's print dialog its
        ' wrapper: each button puts back the controller it found, so that Imprimir goes to the
        ' printer and Previo to the preview, whichever came first.
        Dim Controlador As PrintController = PrintDocument1.PrintController
        ' Showing the preview runs PrintPage for every page. The static offset in DibujarPagina is
        ' therefore back at 0 when the dialog closes.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
        PrintDocument1.PrintController = Controlador
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Prints the text of whatever control is at index 5 of Controls. Changing the order of the
        ' form's controls changes what gets printed.
        DibujarPagina("Courier New", 10, Controls(5).Text, e)
    End Sub

    Private Sub DibujarPagina(ByVal TipoFuente As String, ByVal TamañoFuente As Byte, ByVal TextoImpresion As String, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Static, so it keeps the character offset of the text already printed across the
        ' PrintPage calls of one job.
        Static i As Integer
        Dim Tfuente As New Font(TipoFuente, TamañoFuente)
        Dim numChars As Integer
        Dim numLines As Integer

        Dim strFormat As New StringFormat(StringFormatFlags.LineLimit)
        Dim Pgsettings As PageSettings = PrintDocument1.DefaultPageSettings
        Dim MarginY As Integer = Pgsettings.Margins.Top
        Dim MarginX As Integer = Pgsettings.Margins.Left
        Dim AlturaDocumento As Integer

        ' PaperSize and Margins are in hundredths of an inch. For example, 850 by 1100 paper with
        ' margins of 100 leaves a 650-wide by 900-tall area.
        AlturaDocumento = Pgsettings.PaperSize.Height - Pgsettings.Margins.Top - Pgsettings.Margins.Bottom
        Dim AnchuraDocumento As Integer = Pgsettings.PaperSize.Width - Pgsettings.Margins.Left - Pgsettings.Margins.Right
        ' PaperSize keeps portrait sizes, so in landscape the two sizes are swapped. The example
        ' above becomes 900 wide by 650 tall.
        If Pgsettings.Landscape = True Then
            Dim TMP As Integer = AlturaDocumento
            AlturaDocumento = AnchuraDocumento
            AnchuraDocumento = TMP
        End If


        Dim PrintingRectangle As New RectangleF(MarginX, MarginY, AnchuraDocumento, AlturaDocumento)
        ' This value is only a first estimate. MeasureString overwrites both numChars and numLines
        ' with what actually fits.
        numLines = CInt(AlturaDocumento / Tfuente.Height)
        ' Mid is one-based, so i + 1 starts just after the characters already printed. LineLimit
        ' lets only whole lines count toward numChars.
        e.Graphics.MeasureString(Mid(TextoImpresion, i + 1), _
                Tfuente, New SizeF(AnchuraDocumento, AlturaDocumento), strFormat, _
                numChars, numLines)
        e.Graphics.DrawString(Mid(TextoImpresion, i + 1), Tfuente, Brushes.Black, PrintingRectangle, strFormat)

        i += numChars

        ' More pages are requested while unprinted characters remain. On the last page the offset
        ' goes back to 0 so the next job starts from the beginning.
        If i < TextoImpresion.Length Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            i = 0
        End If
        Tfuente.Dispose()
        strFormat.Dispose()
    End Sub

    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click
        Dim Controlador As PrintController = PrintDocument1.PrintController
        PrintDialog1.Document = PrintDocument1

        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Print raises PrintPage again for as long as DibujarPagina sets HasMorePages.
            PrintDocument1.Print()
        End If
        PrintDocument1.PrintController = Controlador
    End Sub

    Private Sub BtnEgresos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEgresos.Click
        Try
            FInicial = Extrae(FInicial, 4, 3) & Extrae(FInicial, 1, 3) & Extrae(FInicial, 7, 4)
            FFinal = Extrae(FFinal, 4, 3) & Extrae(FFinal, 1, 3) & Extrae(FFinal, 7, 4)
            ' Cod_Items, Fecha, Concepto and Cantidad put the summed column at index 3. The header
            ' shows the dates in their reordered form.
            Call Reporte("SELECT  Egresos.Cod_Items, Egresos.Fecha, Egresos.Concepto, Egresos.Cantidad " & _
                         "FROM Egresos " & _
                         "GROUP BY Egresos.Cod_Items, Egresos.Fecha, Egresos.Concepto, Egresos.Cantidad " & _
                         "HAVING (((Egresos.Fecha) Between #" & FInicial & "# And #" & FFinal & "#));", _
                         3, "Reporte de EGRESOS", "Entre: " & FInicial & " y " & FFinal)
        Catch ex As Exception
            MsgBox("Error no Controlado: " & ex.Message, MsgBoxStyle.Information, "Consultas de C@bineitor Control - Beta")
        Finally
            ' The picker text comes back even after an error, so the next click converts it afresh.
            FInicial = DTPDesde.Text
            FFinal = DTPHasta.Text
        End Try
    End Sub

    Private Sub BtnAmbos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAmbos.Click
        Try
            FInicial = Extrae(FInicial, 4, 3) & Extrae(FInicial, 1, 3) & Extrae(FInicial, 7, 4)
            FFinal = Extrae(FFinal, 4, 3) & Extrae(FFinal, 1, 3) & Extrae(FFinal, 7, 4)
            ' This is the first section, the rentals in the range. It uses the same 12-character
            ' layout and index 5 as the general listing.
            Call Reporte("SELECT * FROM Alquiler WHERE " & _
            "Fecha between  #" & FInicial & "# AND #" & FFinal & "#", _
            5, "Reporte de ALQUILERES", "Entre: " & FInicial & " y " & FFinal)

            RText.Text &= vbNewLine
            ' dt still holds the rental result at this point, so the line of "% " pairs is sized
            ' from the rental column count plus one.
            For i = 0 To 6 * dt.Columns.Count
                RText.Text &= "% "
            Next
            RText.Text &= vbNewLine
            RText.Text &= vbNewLine
            RText.Text = RText.Text & "Modo      : Reporte de SERVICIOS" & vbNewLine & "Se Muestra: Entre " & FInicial & " y " & FFinal & vbNewLine & vbNewLine

            ' Replaces the rental result, so the loops and the sum below read the service rows.
            Call Cargar_Tabla("SELECT * FROM otrosingdiarios WHERE " & _
                              "Fecha between  #" & FInicial & "# AND #" & FFinal & "#")

            For i = 0 To dt.Columns.Count - 1
                ' Uses 14 instead of 10, giving 16-character columns for cells of up to 15
                ' characters. UCase again capitalises the whole report so far, including the
                ' rental section.
                RText.Text = UCase(RText.Text & dt.Columns(i).ColumnName) & Space(14 - dt.Columns(i).ColumnName.Length)
            Next
            RText.Text &= vbNewLine
            ' Runs 8 × n − 4 times, writing 16 × n − 8 characters for n columns.
            For i = 0 To 8 * dt.Columns.Count - 5
                RText.Text &= "* "
            Next
            RText.Text &= vbNewLine
            For i = 0 To dt.Rows.Count - 1
                For j = 0 To dt.Columns.Count - 1
                    RText.Text = RText.Text & dt.Rows(i).Item(j) & Space(14 - (dt.Rows(i).Item(j) & "").Length)
                Next
                RText.Text &= vbNewLine
            Next
            For i = 0 To 8 * dt.Columns.Count - 5
                RText.Text &= "= "
            Next
            ' Sums the column at index 4 of the service rows. This works only because Cargar_Tabla
            ' has already replaced the rental result.
            Call SumaTotal(4)
            RText.Text &= vbNewLine
            RText.Text &= vbNewLine
            ' The + binds tighter than &, so the two SUM calls after the equals sign are combined
            ' before being appended.
            RText.Text &= "Resumen de Ingresos: S/." & FuncionSQL("SUM", "importe", "Alquiler WHERE Fecha between  #" & FInicial & "# " & _
                    "AND #" & FFinal & "#") & " + S/." & FuncionSQL("SUM", "Total", "otrosingdiarios WHERE " & _
                              "Fecha between  #" & FInicial & "# AND #" & FFinal & "#") & " = S/." & _
                    FuncionSQL("SUM", "importe", "Alquiler WHERE Fecha between  #" & FInicial & "# " & _
                    "AND #" & FFinal & "#") + FuncionSQL("SUM", "Total", "otrosingdiarios WHERE " & _
                              "Fecha between  #" & FInicial & "# AND #" & FFinal & "#")
        Catch ex As Exception
            MsgBox("Error no Controlado: " & ex.Message, MsgBoxStyle.Information, "Consultas de C@bineitor Control - Beta")
        Finally
            FInicial = DTPDesde.Text
            FFinal = DTPHasta.Text
        End Try
    End Sub

    Private Sub BtnGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGeneral.Click
        Try
            FInicial = Extrae(FInicial, 4, 3) & Extrae(FInicial, 1, 3) & Extrae(FInicial, 7, 4)
            FFinal = Extrae(FFinal, 4, 3) & Extrae(FFinal, 1, 3) & Extrae(FFinal, 7, 4)
            ' Builds the summary directly, without Reporte, so there are no column headers, rows
            ' or row count.
            RText.Text = "Mis Cabinas" & vbNewLine & "Hoy: " & Date.Today & vbNewLine & vbNewLine
            RText.Text &= "Modo      : REPORTE GENERAL " & vbNewLine & "Se Muestra: Entre " & FInicial & " y " & FFinal & vbNewLine & vbNewLine
            RText.Text &= "TOTAL DE ALQUILERES : S/." & FuncionSQL("SUM", "importe", _
                                                                   "Alquiler WHERE Fecha between  #" & FInicial & _
                                                                   "# AND #" & FFinal & "#") & vbNewLine
            RText.Text &= "TOTAL DE SERVICIOS  : S/." & FuncionSQL("SUM", "Total", _
                                                                   "OtrosIngDiarios WHERE Fecha between  #" & FInicial & _
                                                                   "# AND #" & FFinal & "#") & vbNewLine
            RText.Text &= "TOTAL DE EGRESOS    : S/." & FuncionSQL("SUM", "Cantidad", _
                                                                  "Egresos WHERE Fecha between  #" & FInicial & _
                                                                  "# AND #" & FFinal & "#") & vbNewLine
            RText.Text &= "- - - - - - - - - - - - - - - -  " & vbNewLine
            ' The + and - are evaluated before the surrounding & joins, so rentals plus services
            ' minus expenses is computed before the text is appended.
            RText.Text &= "TOTAL LIQUIDO       : S/." & FuncionSQL("SUM", "importe", "Alquiler WHERE Fecha between  #" & FInicial & _
                                                                  "# AND #" & FFinal & "#") + _
                                                        FuncionSQL("SUM", "Total", "OtrosIngDiarios WHERE Fecha between  #" & FInicial & _
                                                                   "# AND #" & FFinal & "#") - _
                                                        FuncionSQL("SUM", "Cantidad", "Egresos WHERE Fecha between  #" & FInicial & _
                                                                   "# AND #" & FFinal & "#") & vbNewLine
        Catch ex As Exception
            MsgBox("Error no Controlado: " & ex.Message, MsgBoxStyle.Information, "Consultas de C@bineitor Control - Beta")
        Finally
            FInicial = DTPDesde.Text
            FFinal = DTPHasta.Text
        End Try
    End Sub

    Private Sub DTPDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPDesde.ValueChanged
        ' Both fields are refreshed from both pickers, so they always match what the pickers show
        ' before any conversion.
        FInicial = DTPDesde.Text
        FFinal = DTPHasta.Text
    End Sub

    Private Sub DTPHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPHasta.ValueChanged
        FInicial = DTPDesde.Text
        FFinal = DTPHasta.Text
    End Sub
End Class
