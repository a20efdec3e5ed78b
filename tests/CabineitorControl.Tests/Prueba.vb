Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests: each starts on a fresh database, which the stand-in makes again from
''' Cabinas.sql, and answers the modal windows the program opens.
''' </summary>
Public MustInherit Class Prueba
    Implements IDisposable

    Protected Shared ReadOnly Si As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
    Protected Shared ReadOnly Ok As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK

    Protected Sub New()
        IO.File.Delete(IO.Path.Combine(New ApplicationServices.ApplicationBase().Info.DirectoryPath, "Cabinas.sqlite"))
        Modulo.Gratis = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' The running main form, as DLGContinuar finds it, shown, with its end-of-rental timer left to
    ''' the tests.
    ''' </summary>
    Protected Function Principal() As FrmAlquiler
        Dim f As FrmAlquiler = Cabineitor_Control.My.MyProject.Forms.FrmAlquiler
        f.Show()
        f.TmrControl.Enabled = False
        Return f
    End Function

    Protected Shared Function Abrir(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Runs accion. Each modal window that opens meanwhile goes, in order, to the next answer, which
    ''' closes it; one with no answer left is cancelled. Gives each window's message (a form's
    ''' title).
    ''' </summary>
    Protected Shared Function Con(ByVal accion As Action, ByVal ParamArray respuestas() As Action(Of Form)) As List(Of String)
        Dim vistos As New List(Of String)
        Dim cola As New Queue(Of Action(Of Form))(respuestas)
        Dim atendidos As New HashSet(Of Form)
        Dim reloj As New Timer With {.Interval = 20}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Modal AndAlso f.Visible AndAlso atendidos.Add(f) Then
                                           Dim campo As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           vistos.Add(If(campo Is Nothing, f.Text, CStr(campo.GetValue(f))))
                                           If cola.Count > 0 Then cola.Dequeue()(f) Else f.DialogResult = DialogResult.Cancel
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Dispose()
        End Try
        Return vistos
    End Function

    ''' <summary>
    ''' The report FrmConsul shows, with its lines ending in LF alone.
    ''' </summary>
    Protected Shared Function Informe(ByVal c As FrmConsul) As String
        Return c.RText.Text.Replace(vbCr, "")
    End Function

    ''' <summary>
    ''' Runs a form's own event handler, for events a test can't raise by a click.
    ''' </summary>
    Protected Shared Sub Evento(ByVal f As Object, ByVal handler As String, ByVal e As EventArgs)
        f.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {f, e})
    End Sub

    Protected Shared Sub Enter(ByVal f As Object, ByVal handler As String)
        Evento(f, handler, New KeyPressEventArgs(ChrW(13)))
    End Sub
End Class
