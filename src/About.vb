''' <summary>
''' Shows an about dialog that fills its description box from the assembly description when it
''' loads, and opens a web page from its link.
''' </summary>
Public NotInheritable Class About

    ''' <summary>
    ''' Clicking OK runs End, which stops the whole application immediately instead of just closing
    ''' this dialog.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        End
    End Sub

    Private Sub Link_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Link.LinkClicked

        System.Diagnostics.Process.Start("http://blog.example/")
    End Sub

    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Description
        TextBoxDescription.Text = My.Application.Info.Description

    End Sub

End Class
