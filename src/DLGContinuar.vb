''' <summary>
''' On OK, writes the code, the start time, an end time moved forward by the picked hours and
''' minutes, and OCUPADO into one row of the main form's PC grid, then closes with an OK result.
''' </summary>
Public Class DLGContinuar

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The running main form; index is the row Cargar_Liberar has just released, which gets the
        ' same rental back with its end moved on.
        Dim Principal As FrmAlquiler = My.Forms.FrmAlquiler
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Principal.DTGPCs.Item(1, index).Value = Codigo
        Principal.DTGPCs.Item(2, index).Value = H_i
        Principal.DTGPCs.Item(3, index).Value = SumarHoras(H_f, CmbH.Text & ":" & CmbM.Text)
        Principal.DTGPCs.Item(4, index).Value = "OCUPADO"
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

    End Sub
    Public Function SumarHoras(ByVal h1 As String, ByVal h2 As String) As String
        Dim Fhr1() As String = h1.Split(":"c)
        Dim Fhr2() As String = h2.Split(":"c)
        ' Only the first two colon-separated parts of each string are read, and seconds start at
        ' zero.
        Dim dtTime As New Date(1900, 1, 1, Integer.Parse(Fhr1(0)), Integer.Parse(Fhr1(1)), 0)
        dtTime = dtTime.AddHours(Integer.Parse(Fhr2(0)))
        dtTime = dtTime.AddMinutes(Integer.Parse(Fhr2(1)))
        ' Format hh is the 12-hour clock and the date is dropped, so 11:30 plus 2:45 gives 02:15,
        ' and 23:30 plus 1:00 gives 12:30.
        Return dtTime.ToString("hh:mm")
    End Function
    Private Sub DLGContinuar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
