' One test for each command of the main form, with the board stand-in on a pseudo-terminal.
<Collection("Forms")>
Public Class Frm_MenuTest
    Implements IDisposable

    Private porta As Porta
    Private form As Frm_Menu

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts with no leftover COM
        ' links in the folder that could be listed or opened.
        PulisciPorte()
    End Sub

    Private Sub Collega()
        porta = New Porta(5, Scheda)
        form = Avvia()
    End Sub

    ''' <summary>
    ''' Four groups separated by spaces: bistable lamps, timed lamps, bistable boxes, timed boxes.
    ''' For example, with output 2 on the result is "GRGG GRGG 0100 0100".
    ''' </summary>
    Private Function Uscite() As String
        Return Lampade(form.LBL_OUT1, form.LBL_OUT2, form.LBL_OUT3, form.LBL_OUT4) & " " & Lampade(form.LBL_OUT1T, form.LBL_OUT2T, form.LBL_OUT3T, form.LBL_OUT4T) & " " &
            Spunte(form.Chk_1_OUT, form.Chk_2_OUT, form.Chk_3_OUT, form.Chk_4_OUT) & " " & Spunte(form.Chk_1T_OUT, form.Chk_2T_OUT, form.Chk_3T_OUT, form.Chk_4T_OUT)
    End Function

    <Fact>
    Public Sub ListaCOM_ElencaSoloLePorteCheSiAprono()
        Dim occupata As String = IO.Path.Combine(Cartella, "COM7")
        ' A folder named COM7 matches the name pattern but cannot be opened as a port, so it must
        ' not appear in the list.
        IO.Directory.CreateDirectory(occupata)
        Try
            porta = New Porta(5, "cat")
            form = Avvia(False)
            Assert.Equal({"COM5"}, form.Cmb_COM.Items.Cast(Of String)())
            Assert.Equal("COM5", form.Cmb_COM.Text)

            ' The port appears after the form has started, so only the refresh can find it. The
            ' expected order puts COM12 after COM5, although text order would put it first.
            Using seconda As New Porta(12, "cat")
                form.Bt_AggiornaCOM.PerformClick()
                Assert.Equal({"COM5", "COM12"}, form.Cmb_COM.Items.Cast(Of String)())
                Assert.True(form.Enabled)
            End Using
        Finally
            ' PulisciPorte deletes only files, so this folder must be removed here.
            IO.Directory.Delete(occupata)
        End Try
    End Sub

    <Fact>
    Public Sub Connetti_ApreLaPorta_Disconnetti_LaChiudeESpegneTutto()
        Collega()
        Assert.Equal("COM5 Aperta 9600bps", form.StatusBarPanel3.Text)
        Assert.Equal("Disconnetti", form.Bt_Connetti.Text)
        Assert.True(form.AxMSComm.PortOpen)
        Assert.True(form.Bt_Invia.Enabled And form.Chk_1_OUT.Enabled And form.Chk_4T_OUT.Enabled And form.BT_StatoIN.Enabled And form.TXT_Nome.Enabled And form.TXT_Tempo.Enabled)
        form.BT_StatoIN.PerformClick()
        Clicca(form.Chk_1_OUT)
        Assert.True(Attendi(Function() Uscite() = "RGGG RGGG 1000 1000" And Lampade(form.LBL_IN1) = "R"))

        ' The same button disconnects once the port is open; every lamp and box must then return
        ' to off.
        form.Bt_Connetti.PerformClick()
        Assert.False(form.AxMSComm.PortOpen)
        Assert.Equal("Porta seriale chiusa", form.StatusBarPanel3.Text)
        Assert.Equal("Connetti", form.Bt_Connetti.Text)
        Assert.False(form.Bt_Invia.Enabled Or form.Chk_1_OUT.Enabled Or form.Chk_4T_OUT.Enabled Or form.BT_StatoIN.Enabled Or form.TXT_Nome.Enabled Or form.TXT_Tempo.Enabled)
        Assert.Equal("GGGG GGGG 0000 0000", Uscite())
        Assert.Equal("GGGG", Lampade(form.LBL_IN1, form.LBL_IN2, form.LBL_IN3, form.LBL_IN4))
    End Sub

    <Fact>
    Public Sub Invia_MandaLaRigaConInvio_LaScriveNelLog_SvuotaLaCasella()
        Collega()
        form.Txt_Invia.Text = "ciao"
        form.Bt_Invia.PerformClick()
        Assert.Equal("INVIATO: ciao" & vbCrLf, form.TXT_LOG.Text)
        Assert.Equal("", form.Txt_Invia.Text)

        form.Txt_Invia.Text = "riga"
        ' Evento calls the protected OnKeyPress, so Enter in the box is expected to send the line
        ' just as the button does.
        Evento(form.Txt_Invia, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.True(Attendi(Function() porta.Comandi() = "ciao|riga"))
        Assert.EndsWith("INVIATO: riga" & vbCrLf, form.TXT_LOG.Text)
    End Sub

    <Fact>
    Public Sub UscitaBistabile_SpuntaEToglie_LaRispostaAggiornaEntrambiIGruppi()
        Collega()
        Clicca(form.Chk_2_OUT)
        Assert.True(Attendi(Function() Uscite() = "GRGG GRGG 0100 0100"))
        Clicca(form.Chk_2_OUT)
        Assert.True(Attendi(Function() Uscite() = "GGGG GGGG 0000 0000"))
        Assert.Equal("*/R2AA|*/R2DD", porta.Comandi())
        Assert.Contains("RICEVUTO: */OUT0100#", form.TXT_LOG.Text)
    End Sub

    <Fact>
    Public Sub AttivaTutte_EReset_MandanoIQuattroComandiUnoATick()
        Collega()
        form.Bt_AttivaOUT.PerformClick()
        ' Each of the four commands goes out on its own tick of Timer_OUT, which stops after the
        ' fourth.
        Assert.True(Attendi(Function() Not form.Timer_OUT.Enabled, 7000))
        Assert.Equal("RRRR RRRR 1111 1111", Uscite())
        form.Bt_Reset_OUT.PerformClick()
        ' After 2.5 seconds only two of the four reset commands are expected to have gone out,
        ' which shows that the commands are paced.
        Aspetta(2500)
        Assert.Equal("*/R1AA|*/R2AA|*/R3AA|*/R4AA|*/R1DD|*/R2DD", porta.Comandi())
        Assert.True(Attendi(Function() Not form.Timer_OUT.Enabled, 7000))
        Assert.Equal("GGGG GGGG 0000 0000", Uscite())
        Assert.Equal("*/R1AA|*/R2AA|*/R3AA|*/R4AA|*/R1DD|*/R2DD|*/R3DD|*/R4DD", porta.Comandi())
        ' conta, set to zero by Avvia, must be back to zero once a sequence ends.
        Assert.Equal(0, conta)
    End Sub

    <Fact>
    Public Sub UscitaMonostabile_AccendePerISecondiDati()
        Collega()
        form.TXT_Tempo.Text = "01"
        Clicca(form.Chk_3T_OUT)
        ' The timed lamp turns red on the click itself, before any reply arrives.
        Assert.Equal("R", Lampade(form.LBL_OUT3T))
        Assert.True(Attendi(Function() Uscite() = "GGRG GGRG 0010 0010"))
        Assert.True(Attendi(Function() Uscite() = "GGGG GGGG 0000 0000"))
        Assert.Equal("*/R301", porta.Comandi())
    End Sub

    <Fact>
    Public Sub StatoIN_LeggeGliIngressi()
        Collega()
        form.BT_StatoIN.PerformClick()
        Assert.True(Attendi(Function() Lampade(form.LBL_IN1, form.LBL_IN2, form.LBL_IN3, form.LBL_IN4) = "RGRG"))
        Assert.Equal("*/IIII", porta.Comandi())
    End Sub

    <Fact>
    Public Sub NomeModulo_ImpostaLoSalvaSullaScheda_RichiediLoMostra()
        Collega()
        form.TXT_Nome.Text = "Banco1"
        form.BT_NomeImposta.PerformClick()
        Assert.Equal("", form.TXT_Nome.Text)
        Assert.True(Attendi(Function() porta.Comandi() = "*/NAM:""Banco1"""))
        Assert.True(Attendi(Function() form.StatusBarPanel1.Text = "Modulo: Banco1"))

        form.StatusBarPanel1.Text = ""
        form.BT_NomeRichiedi.PerformClick()
        Assert.True(Attendi(Function() form.StatusBarPanel1.Text = "Modulo: Banco1"))
    End Sub

    <Fact>
    Public Sub PulisciLog_SvuotaLaFinestra()
        Collega()
        form.Txt_Invia.Text = "ciao"
        form.Bt_Invia.PerformClick()
        form.Bt_PuliziaLOG.PerformClick()
        Assert.Equal("", form.TXT_LOG.Text)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A field is still Nothing if the test failed before setting it.
        If form IsNot Nothing Then form.Dispose()
        If porta IsNot Nothing Then porta.Dispose()
    End Sub

End Class
