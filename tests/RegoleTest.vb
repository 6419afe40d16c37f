' The rules and error paths that the form's commands rest on. An echo on the pseudo-terminal
' sends back what Invia sends, so a test can hand the form any reply.
<Collection("Forms")>
Public Class RegoleTest
    Implements IDisposable

    Private porta As Porta
    Private form As Frm_Menu

    ''' <summary>
    ''' Each test gets a "cat" peer on COM5, which echoes back whatever is sent, and a form that is
    ''' already connected.
    ''' </summary>
    Public Sub New()
        PulisciPorte()
        porta = New Porta(5, "cat")
        form = Avvia()
    End Sub

    Private Sub Ricevi(ByVal risposta As String)
        form.Txt_Invia.Text = risposta
        form.Bt_Invia.PerformClick()
        Assert.True(Attendi(Function() form.TXT_LOG.Text.Contains("RICEVUTO: " & risposta.Substring(risposta.IndexOf("*"c)) & vbCrLf)))
    End Sub

    ''' <summary>
    ''' Nine letters: the four bistable outputs, the first timed output, then the four inputs.
    ''' </summary>
    Private Function Lampade() As String
        Return Banco.Lampade(form.LBL_OUT1, form.LBL_OUT2, form.LBL_OUT3, form.LBL_OUT4, form.LBL_OUT1T, form.LBL_IN1, form.LBL_IN2, form.LBL_IN3, form.LBL_IN4)
    End Function

    <Fact>
    Public Sub NonInvia_TempoNonDiDueCifre_NomeCorto_PortaChiusa()
        ' A time that is not two digits leaves the box unchecked and resets the field to "02".
        form.TXT_Tempo.Text = "7"
        Clicca(form.Chk_1T_OUT)
        Assert.False(form.Chk_1T_OUT.Checked)
        Assert.Equal("02", form.TXT_Tempo.Text)

        ' A one-letter name is not sent: Timer_Nome stays off and the text is kept.
        form.TXT_Nome.Text = "X"
        form.BT_NomeImposta.PerformClick()
        Assert.False(form.Timer_Nome.Enabled)
        Assert.Equal("X", form.TXT_Nome.Text)
        Assert.Equal("---------", Lampade())

        form.Bt_Connetti.PerformClick()
        ' With the port closed, the command is neither sent nor logged.
        form.Invio_Comando(4, "", "")
        Aspetta(300)
        Assert.Equal("", form.TXT_LOG.Text)
    End Sub

    <Fact>
    Public Sub Risposte_LunghezzaErrataOTitoloIgnoto_SoloNelLog_CaratteriPrimaDiAsteriscoScartati_ArrivateInsiemeLetteTutte()
        ' Each reply has a wrong length for its header or an unknown header, so it appears only in
        ' the log.
        Ricevi("*/OUT11110#")
        Ricevi("*/INP111#")
        Ricevi("*/XYZ1111#")
        Assert.Equal("---------", Lampade())
        Assert.Equal("Modulo: - - - - -", form.StatusBarPanel1.Text)
        Assert.Equal("0000", Spunte(form.Chk_1_OUT, form.Chk_2_OUT, form.Chk_3_OUT, form.Chk_4_OUT))

        Ricevi("ab*/INP1001#")
        Assert.Equal("-----RGGR", Lampade())

        ' Both replies arrive in one read, and both must be applied: OUT1000 gives RGGG plus R for
        ' the first timed lamp, and INP0110 gives GRRG.
        form.Txt_Invia.Text = "*/OUT1000#*/INP0110#"
        form.Bt_Invia.PerformClick()
        Assert.True(Attendi(Function() Lampade() = "RGGGRGRRG"))
    End Sub

    <Fact>
    Public Sub Log_OltreI32000Caratteri_Svuotato()
        form.TXT_LOG.Text = New String("x"c, 32000)
        Assert.Equal(32000, form.TXT_LOG.Text.Length)
        ' A log of 32000 characters is kept, but one character more is expected to empty it.
        form.TXT_LOG.AppendText("x")
        Assert.Equal("", form.TXT_LOG.Text)
    End Sub

    <Fact>
    Public Sub Aggiorna_ConPortaAperta_ElencaLePorteELaRiapre()
        ' A refresh while the port is open must keep it open, so replies still arrive afterwards.
        form.Bt_AggiornaCOM.PerformClick()
        Assert.Equal({"COM5"}, form.Cmb_COM.Items.Cast(Of String)())
        Assert.True(form.AxMSComm.PortOpen)
        Ricevi("*/OUT1000#")
        Assert.Equal("R", Banco.Lampade(form.LBL_OUT1))
    End Sub

    <Fact>
    Public Sub AttivaTutte_DopoImpostaNome_ParteDallaPrimaUscita()
        form.TXT_Nome.Text = "Banco1"
        form.BT_NomeImposta.PerformClick()
        ' Activate-all starts only after Timer_Nome has stopped, and its first command must still
        ' be for output 1.
        Assert.True(Attendi(Function() Not form.Timer_Nome.Enabled))
        form.Bt_AttivaOUT.PerformClick()
        Assert.True(Attendi(Function() form.TXT_LOG.Text.Contains("INVIATO: */R1AA"), 2000))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        porta.Dispose()
    End Sub

End Class
