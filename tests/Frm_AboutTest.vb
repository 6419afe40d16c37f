''' <summary>
''' Checks the information window opened from the main form's menu. A timer polls until that window
''' is visible, records its four labels and whether the main form is visible, then closes it with
''' its exit button. The main form is expected hidden meanwhile, and shown and enabled afterwards.
''' </summary>
<Collection("Forms")>
Public Class Frm_AboutTest

    <Fact>
    Public Sub Menu_Info_MostraVersioneProdottoProduttoreELingua()
        Dim form As Frm_Menu = Avvia(False)
        Dim letto As String = Nothing
        Dim chiudi As New Timer With {.Interval = 100}
        AddHandler chiudi.Tick, Sub()
                                    If FormInfo Is Nothing OrElse Not FormInfo.Visible Then Exit Sub
                                    chiudi.Stop()
                                    letto = String.Join("|", FormInfo.Lbl_versione.Text, FormInfo.Lbl_Nome.Text, FormInfo.Lbl_Produttore.Text, FormInfo.Lbl_Lingua.Text, form.Visible)
                                    FormInfo.Bt_Esci.PerformClick()
                                End Sub
        Try
            ' The timer starts before the click because the click is expected to return only once
            ' the window has closed, so the reading must happen during that wait.
            chiudi.Start()
            form.MenuInfo.PerformClick()
            Assert.Equal("1.0|BT4I4O|BT4I4O|Italiano|False", letto)
            Assert.True(form.Visible And form.Enabled)
        Finally
            chiudi.Dispose()
            form.Dispose()
        End Try
    End Sub

End Class
