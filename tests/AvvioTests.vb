Public Class AvvioTests

    <Fact>
    Public Sub AvvioConSettaggiMostraIlCatalogoESaluta()
        Esegui(Sub()
                   Avvia()
                   Assert.True(Forms.Form1.Visible)
                   Assert.Equal("Ciao, Mario", Forms.Form1.lblBenvenuto.Text)
                   Assert.Equal(12, Forms.Form1.data.Rows.Count)
               End Sub)
    End Sub

End Class
