''' <summary>
''' Help window whose only action is closing on its button.
''' </summary>
Public Class Guida

    Private Sub btmChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmChiudi.Click
        Me.Close()
    End Sub

End Class
