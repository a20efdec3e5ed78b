Imports System.Data.OleDb

''' <summary>
''' What the forms share: the Access database (Cabinas.mdb, in the program's folder), the last
''' table read, and the values one form leaves for another.
''' </summary>
Module Modulo
    ''' <summary>
    ''' Each Cargar_Tabla puts a new table here, so a grid bound to an earlier one keeps its rows.
    ''' </summary>
    Public dt As New DataTable
    Public Gratis As Boolean
    ' The rental being released: set by FrmAlquiler.Cargar_Liberar, read by FrmLiberarPC and
    ' DLGContinuar.
    Public PC, Codigo, H_i, H_f As String
    ' The rental being moved, and the row of the PCs grid being worked on.
    Public Hinicial, HFinal, User As String
    Public index As Integer

    Private ReadOnly Cadena As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(My.Application.Info.DirectoryPath, "Cabinas.mdb")

    ''' <summary>
    ''' Runs the statement (SELECT, INSERT, UPDATE or DELETE) and leaves its result in dt. The
    ''' values fill the statement's ? placeholders in order.
    ''' </summary>
    Public Sub Cargar_Tabla(ByVal sql As String, ByVal ParamArray valores() As Object)
        dt = New DataTable
        Using cn As New OleDbConnection(Cadena)
            Dim cmd As New OleDbCommand(sql, cn)
            For Each valor As Object In valores
                cmd.Parameters.AddWithValue("?", valor)
            Next
            Dim da As New OleDbDataAdapter(cmd)
            da.Fill(dt)
        End Using
    End Sub

    ''' <summary>
    ''' The number that SELECT funcion(campo) FROM tablaYCondicion gives, or 0 where there is none.
    ''' </summary>
    Public Function FuncionSQL(ByVal funcion As String, ByVal campo As String, ByVal tablaYCondicion As String) As Double
        Using cn As New OleDbConnection(Cadena)
            cn.Open()
            Dim valor As Object = New OleDbCommand("SELECT " & funcion & "(" & campo & ") FROM " & tablaYCondicion, cn).ExecuteScalar()
            If IsDBNull(valor) Then Return 0
            Return CDbl(valor)
        End Using
    End Function

    Public Function Extrae(ByVal texto As String, ByVal inicio As Integer, ByVal largo As Integer) As String
        Return Mid(texto, inicio, largo)
    End Function

    ''' <summary>
    ''' The text with each word capitalised.
    ''' </summary>
    Public Function Frase(ByVal texto As String) As String
        Return StrConv(texto, VbStrConv.ProperCase)
    End Function

    ''' <summary>
    ''' Hours are charged as whole units and minutes by bracket, e.g. 1 hour and 20 minutes gives 1
    ''' + 0.5 = 1.5. Minutes outside the listed brackets add nothing.
    ''' </summary>
    Public Function Calcular_Importe(ByVal hrs As Decimal, ByVal min As Decimal) As Decimal
        Dim pago As Decimal
        Select Case min
            Case 0 : pago = 0
            Case 1 To 15 : pago = 0.3
            Case 16 To 30 : pago = 0.5
            Case 31 To 45 : pago = 0.8
        End Select
        Calcular_Importe = pago + hrs
    End Function
End Module
