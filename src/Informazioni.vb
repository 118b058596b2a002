Public Class Informazioni

    Private Sub Informazioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Nome, versione e copyright vengono dalle informazioni dell'assembly.
        Me.Text = "Informazioni su " & My.Application.Info.ProductName
        lblNome.Text = My.Application.Info.ProductName
        ' Version.ToString gives every defined part, so an assembly version shows as four numbers,
        ' such as 1.0.0.0.
        lblVersione.Text = "Versione " & My.Application.Info.Version.ToString
        lblCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub btmOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmOk.Click
        Me.Close()
    End Sub

End Class
