<Collection("Forms")>
Public Class Frm_MenuTest

    Public Sub New()
        PulisciPorte()
    End Sub

    <Fact>
    Public Sub ListaCOM_ElencaSoloLePorteCheSiAprono()
        Using porta As New Porta(5, "cat")
            Dim form As Frm_Menu = Avvia()
            Try
                Assert.Equal({"COM5"}, form.Cmb_COM.Items.Cast(Of String)())
                Assert.Equal("COM5", form.Cmb_COM.Text)
            Finally
                form.Dispose()
            End Try
        End Using
    End Sub

End Class
