Public Class Frm_Menu

    ''' <summary>
    ''' InitializeComponent creates every control the handlers below use, so it must run before any
    ''' other member touches them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

    ''' <summary>
    ''' Enables every command control when AD is True and locks them when it is False, so nothing
    ''' can be sent while no port is open. Both paths clear Txt_Invia and reset the module name in
    ''' the status bar.
    ''' </summary>
    Sub Abilita_Pulsanti(ByVal AD As Boolean)

        If AD = True Then
            Txt_Invia.Enabled = True
            TXT_Nome.Enabled = True
            Bt_Invia.Enabled = True
            Bt_Reset_OUT.Enabled = True
            Bt_AttivaOUT.Enabled = True
            BT_StatoIN.Enabled = True
            BT_NomeImposta.Enabled = True
            BT_NomeRichiedi.Enabled = True
            Chk_1_OUT.Enabled = True
            Chk_2_OUT.Enabled = True
            Chk_3_OUT.Enabled = True
            Chk_4_OUT.Enabled = True
            Chk_1T_OUT.Enabled = True
            Chk_2T_OUT.Enabled = True
            Chk_3T_OUT.Enabled = True
            Chk_4T_OUT.Enabled = True
            TXT_Tempo.Enabled = True
            TXT_Nome.Enabled = True
            BT_NomeImposta.Enabled = True
            BT_NomeRichiedi.Enabled = True
        Else
            Txt_Invia.Enabled = False
            TXT_Nome.Enabled = False
            Bt_Invia.Enabled = False
            Bt_Reset_OUT.Enabled = False
            Bt_AttivaOUT.Enabled = False
            BT_StatoIN.Enabled = False
            BT_NomeImposta.Enabled = False
            BT_NomeRichiedi.Enabled = False
            Chk_1_OUT.Enabled = False
            Chk_2_OUT.Enabled = False
            Chk_3_OUT.Enabled = False
            Chk_4_OUT.Enabled = False
            Chk_1T_OUT.Enabled = False
            Chk_2T_OUT.Enabled = False
            Chk_3T_OUT.Enabled = False
            Chk_4T_OUT.Enabled = False
            ' Setting Checked from code does not raise Click, so unchecking here sends no command.
            Chk_1_OUT.Checked = False
            Chk_2_OUT.Checked = False
            Chk_3_OUT.Checked = False
            Chk_4_OUT.Checked = False
            Chk_1T_OUT.Checked = False
            Chk_2T_OUT.Checked = False
            Chk_3T_OUT.Checked = False
            Chk_4T_OUT.Checked = False
            TXT_Tempo.Enabled = False
            TXT_Nome.Enabled = False
            BT_NomeImposta.Enabled = False
            BT_NomeRichiedi.Enabled = False
            ' Every output and input indicator goes back to the grey image. Paths are built from
            ' CurDir(), the current working directory, and Image.FromFile throws if the file is
            ' not there.
            LBL_OUT1.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            LBL_OUT2.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            LBL_OUT3.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            LBL_OUT4.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            LBL_OUT1T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            LBL_OUT2T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            LBL_OUT3T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            LBL_OUT4T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            LBL_IN1.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            LBL_IN2.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            LBL_IN3.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            LBL_IN4.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")

        End If
        Txt_Invia.Text = ""
        StatusBarPanel1.Text = "Modulo: - - - - -"

    End Sub

    Sub Parametri_COM()

        ' Builds the MSComm settings string in the form baud,parity,data bits,stop bits, such as
        ' "9600,N,8,1", from the shared BaudRate, Parita, bitDati and bitStop values.
        ' Bt_Connetti_Click calls this before the port is opened.
        AxMSComm.Settings = BaudRate & "," & Parita & "," & bitDati & "," & bitStop
        ' RThreshold 1 raises OnComm when any character waits to be read, and InputLen 1 makes each read
        ' return one character. AxMSComm_OnComm depends on this because it matches single "*" and
        ' "#" characters.
        AxMSComm.RThreshold = 1
        AxMSComm.InputLen = 1

    End Sub

    ''' <summary>
    ''' Fills Cmb_COM with the ports from COM1 to COM30 that actually open, by trying each in turn
    ''' on the one AxMSComm control. A port that was open is closed for the scan and reopened
    ''' afterwards, so an existing connection survives a refresh.
    ''' </summary>
    Function Aggiorna_ListaCOM()
        Dim i, j, n As Integer, COMOpened As Boolean

        If AxMSComm.PortOpen = True Then
            COMOpened = True
            ' n keeps the open port's number so that it can be restored at the end.
            n = AxMSComm.CommPort
            AxMSComm.PortOpen = False
        End If

        'cancella e ricarica il combo con tutte le COM disponibili...
        i = Cmb_COM.Items.Count
        ' Items are removed from the last index down, so each RemoveAt(j - 1) still points at an
        ' existing item as the count shrinks.
        For j = i To 1 Step -1
            Cmb_COM.Items.RemoveAt(j - 1)
        Next j

        For j = 1 To 30
            ' A port that is missing or in use makes the assignment or the open raise an error.
            ' Resume Next skips it, and the PortOpen test then finds the port closed and leaves it
            ' out. The handler stays in force for the rest of the procedure, including the reopen
            ' below.
            On Error Resume Next
            AxMSComm.CommPort = j
            On Error Resume Next
            AxMSComm.PortOpen = True
            ' Each port that opened is listed and closed again at once, so the next probe can use
            ' the control.
            If AxMSComm.PortOpen = True Then
                Cmb_COM.Items.Add("COM" & CStr(j))
                AxMSComm.PortOpen = False
            End If
        Next j

        i = Cmb_COM.Items.Count
        If i >= 1 Then
            ' The first port found is preselected. With none found, the combo is emptied and
            ' Apri_Chiudi_Seriale then refuses to connect.
            Cmb_COM.Text = Cmb_COM.Items(0)
        Else
            Cmb_COM.Text = ""
        End If

        ' The port that was open before the scan, closed so that the probe loop can use the
        ' control, is reopened.
        If COMOpened = True Then
            COMOpened = False
            AxMSComm.CommPort = n
            AxMSComm.PortOpen = True
        End If

        ' Bt_AggiornaCOM_Click disables the form before the scan, and this line enables it again;
        ' at load it has no visible effect.
        Me.Enabled = True

    End Function

    ''' <summary>
    ''' Uses the caption of Bt_Connetti as the toggle state. The caption is switched only after the
    ''' port has been closed or successfully opened, so a failed open leaves it on "Connetti".
    ''' </summary>
    Private Sub Apri_Chiudi_Seriale()
        Dim COM As String

        'Se "Disconnetti" le Porte Seriali vengono CHIUSE!!
        If Bt_Connetti.Text = "Disconnetti" Then
            If AxMSComm.PortOpen = True Then
                AxMSComm.PortOpen = False
            End If
            Abilita_Pulsanti(False)
            StatusBarPanel3.Text = "Porta seriale chiusa"
            Bt_Connetti.Text = "Connetti"
            Exit Sub
            'Se "Connetti" le Porte Seriali vengono APERTE
        Else
            If Cmb_COM.Text = "" Then
                MsgBox("Si prega di selezionare una porta COM valida!", MsgBoxStyle.OKOnly, "Errore COM")
                Exit Sub
            End If

            ' Drops the "COM" prefix, so "COM12" gives "12".
            COM = Mid(Cmb_COM.Text, 4, Len(Cmb_COM.Text) - 3)

            ' Val of text that does not start with a digit is 0, so a combo text such as "COMX"
            ' fails the 1 to 30 check and shows the message.
            If (Val(COM) >= 1 And Val(COM) <= 30) And (COM <> "") Then
                On Error Resume Next
                AxMSComm.CommPort = COM
                On Error Resume Next
                AxMSComm.PortOpen = True
                ' A failed open is skipped by Resume Next and leaves PortOpen False, which is how
                ' the failure is detected here.
                If AxMSComm.PortOpen = False Then
                    MsgBox("Si prega di selezionare una porta COM valida!", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "Errore COM")
                    Exit Sub
                Else
                    Abilita_Pulsanti(True)
                    StatusBarPanel3.Text = "COM" & COM & " Aperta 9600bps"
                    Bt_Connetti.Text = "Disconnetti"
                End If
            Else
                MsgBox("Si prega di selezionare una porta COM valida!", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "Errore COM")
                Exit Sub
            End If
        End If
    End Sub

    Private Sub Bt_Connetti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Connetti.Click

        ' Settings are applied before the open so that they take effect for the new connection.
        ' concatena is cleared after each connect or disconnect, and AxMSComm_OnComm sets it again
        ' when a "*" arrives.
        Parametri_COM()
        Apri_Chiudi_Seriale()
        concatena = False

    End Sub

    Private Sub Bt_AggiornaCOM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_AggiornaCOM.Click

        ' The form stays disabled while ports are probed, so no other control can use AxMSComm
        ' during the scan.
        Me.Enabled = False
        Aggiorna_ListaCOM()

    End Sub

    Private Sub Frm_Menu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Lists the available ports at start-up, before any connection exists.
        Aggiorna_ListaCOM()

    End Sub

    Private Sub Bt_Invia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Invia.Click

        ' Free text ends with a carriage return, like the frames from Invio_Comando. The log line
        ' gets CR LF so that each entry starts on a new line.
        AxMSComm.Output = Txt_Invia.Text & Chr(13)
        TXT_LOG.AppendText("INVIATO: " & Txt_Invia.Text & Chr(13) & Chr(10))
        Txt_Invia.Text = ""

    End Sub

    Private Sub Txt_Invia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Invia.KeyPress

        ' Code 13 is Enter, so pressing Enter in the box sends its text just as Bt_Invia does.
        If Asc(e.KeyChar) = 13 Then
            Bt_Invia_Click(sender, e)
        End If

    End Sub

    Private Sub Bt_PuliziaLOG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_PuliziaLOG.Click

        TXT_LOG.Text = ""

    End Sub

    Private Sub TXT_LOG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_LOG.TextChanged

        ' Past 32000 characters the log is wiped completely rather than trimmed, which stops the
        ' box from growing without limit.
        If Len(TXT_LOG.Text) > 32000 Then
            TXT_LOG.Text = ""
        End If

    End Sub

    Private Sub Bt_Reset_OUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Reset_OUT.Click

        'CMD = 0 <------- reset
        'CMD = 1 <------- attiva 
        attiva_disattiva = 0
        ' Starts the four-step run in Timer_OUT_Tick. A value of 0 makes every step send the DD
        ' form.
        Timer_OUT.Enabled = True

    End Sub

    Private Sub Bt_AttivaOUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_AttivaOUT.Click

        'CMD = 0 <------- reset
        'CMD = 1 <------- attiva 
        attiva_disattiva = 1
        ' A value of 1 makes every step of the Timer_OUT run send the AA form.
        Timer_OUT.Enabled = True

    End Sub

    Private Sub Timer_OUT_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_OUT.Tick

        ' One command goes out per 1000 ms tick, for outputs 1 to 4 in turn. On the fifth tick the
        ' timer stops and conta goes back to 0, ready for the next run. While Timer_Nome is still
        ' writing the name, the tick waits for the next one, so the two frames don't mix.
        If Timer_Nome.Enabled Then Exit Sub
        ' conta also serves as the output number, so ticks 1 to 4 address outputs 1 to 4.
        conta = conta + 1

        If conta > 4 Then
            Timer_OUT.Enabled = False
            conta = 0
            Exit Sub
        End If

        Select Case attiva_disattiva
            Case 0
                Invio_Comando(2, conta, "")
            Case 1
                Invio_Comando(1, conta, "")
        End Select

    End Sub

    ''' <summary>
    ''' Sends one command frame chosen by comando, and only while the port is open. Codes 1 and 2
    ''' set output variabile with AA or DD, 3 sends variabile followed by the two-digit tempo, 4
    ''' asks for the inputs and 5 asks for the name. Code 6 queues a new name for Timer_Nome.
    ''' richiesta records the last code used.
    ''' </summary>
    Function Invio_Comando(ByVal comando As Integer, ByVal variabile As String, ByVal tempo As String)

        If AxMSComm.PortOpen = True Then
            Select Case comando
                Case 1
                    richiesta = 1
                    AxMSComm.Output = "*/R" & variabile & "AA" & Chr(13)
                    TXT_LOG.AppendText("INVIATO: */R" & variabile & "AA" & Chr(13) & Chr(10))
                Case 2
                    richiesta = 2
                    AxMSComm.Output = "*/R" & variabile & "DD" & Chr(13)
                    TXT_LOG.AppendText("INVIATO: */R" & variabile & "DD" & Chr(13) & Chr(10))
                Case 3
                    richiesta = 3
                    AxMSComm.Output = "*/R" & variabile & tempo & Chr(13)
                    TXT_LOG.AppendText("INVIATO: */R" & variabile & tempo & Chr(13) & Chr(10))
                Case 4
                    richiesta = 4
                    AxMSComm.Output = "*/IIII" & Chr(13)
                    TXT_LOG.AppendText("INVIATO: */IIII" & Chr(13) & Chr(10))
                Case 5
                    richiesta = 5
                    AxMSComm.Output = "*/NAM?" & Chr(13)
                    TXT_LOG.AppendText("INVIATO: */NAM?" & Chr(13) & Chr(10))
                Case 6
                    richiesta = 6
                    ' The name frame is not written here. It is stored in nome with the name in
                    ' double quotes, and Timer_Nome_Tick sends it one character per tick, starting
                    ' from conta_nome 0.
                    nome = "*/NAM:" & Chr(34) & variabile & Chr(34) & Chr(13)
                    conta_nome = 0
                    Timer_Nome.Enabled = True
                    TXT_LOG.AppendText("INVIATO: */NAM:" & Chr(34) & variabile & Chr(34) & Chr(13) & Chr(10))
            End Select
        End If

        ' Drops any partial reply so the next reply is built from an empty buffer. This runs even
        ' when the port is closed and nothing was sent.
        letto_temp = ""

    End Function

    Private Sub Chk_1_OUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_1_OUT.Click

        ' Only a user click raises Click, so the check marks set by Controlla_Risposta send
        ' nothing. Checking sends the AA form for output 1, and unchecking sends the DD form.
        If Chk_1_OUT.Checked = True Then
            Invio_Comando(1, "1", "")
        Else
            Invio_Comando(2, "1", "")
        End If

    End Sub

    Private Sub Chk_2_OUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_2_OUT.Click

        If Chk_2_OUT.Checked = True Then
            Invio_Comando(1, "2", "")
        Else
            Invio_Comando(2, "2", "")
        End If

    End Sub

    Private Sub Chk_3_OUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_3_OUT.Click

        If Chk_3_OUT.Checked = True Then
            Invio_Comando(1, "3", "")
        Else
            Invio_Comando(2, "3", "")
        End If

    End Sub

    Private Sub Chk_4_OUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_4_OUT.Click

        If Chk_4_OUT.Checked = True Then
            Invio_Comando(1, "4", "")
        Else
            Invio_Comando(2, "4", "")
        End If

    End Sub

    Private Sub BT_StatoIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_StatoIN.Click

        ' The reply comes back through AxMSComm_OnComm, and Controlla_Risposta lights LBL_IN1 to
        ' LBL_IN4 from it.
        Invio_Comando(4, "", "")

    End Sub

    Private Sub AxMSComm_OnComm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxMSComm.OnComm

        Dim Buffer As String

        'SE CI SONO CARATTERI PRONTI A ESSERE LETTI IN INGRESSO...
        Do While AxMSComm.InBufferCount > 0  'CARICA DATI INGRESSO IN BUFFER
            Buffer = AxMSComm.Input    'SCRITTA IN BUFFER COMPLETA
            ' The character is appended before it is tested, so the closing "#" is part of
            ' letto_temp when Controlla_Risposta reads it.
            letto_temp = letto_temp & Buffer

            Select Case Buffer
                Case "*"  'INIZIO BUFFER
                    concatena = True
                    ' A "*" restarts the reply and discards anything collected before it,
                    ' including a reply that never got its "#".
                    letto_temp = "*"
                Case "#" 'FINE BUFFER COMPLETO PRONTO
                    ' Controlla_Risposta reads letto_temp directly, so it must run before the
                    ' buffer is cleared.
                    Call Controlla_Risposta()
                    letto_temp = ""
            End Select
        Loop

    End Sub

    Private Sub Chk_1T_OUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_1T_OUT.Click

        ' The time must be numeric and exactly two characters, such as "05". Anything else, such
        ' as "5" or "ab", sends nothing, unchecks the box and puts "02" back. A valid time is sent
        ' on both check and uncheck, and only the indicator image follows the box.
        If IsNumeric(TXT_Tempo.Text) And TXT_Tempo.Text.Length = 2 Then
            Invio_Comando(3, "1", TXT_Tempo.Text)
            If Chk_1T_OUT.Checked = True Then
                LBL_OUT1T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
            Else
                LBL_OUT1T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            End If
        Else
            Chk_1T_OUT.Checked = False
            TXT_Tempo.Text = "02"
        End If

    End Sub

    Private Sub Chk_2T_OUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_2T_OUT.Click

        If IsNumeric(TXT_Tempo.Text) And TXT_Tempo.Text.Length = 2 Then
            Invio_Comando(3, "2", TXT_Tempo.Text)
            If Chk_2T_OUT.Checked = True Then
                LBL_OUT2T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
            Else
                LBL_OUT2T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            End If
        Else
            Chk_2T_OUT.Checked = False
            TXT_Tempo.Text = "02"
        End If

    End Sub

    Private Sub Chk_3T_OUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_3T_OUT.Click

        If IsNumeric(TXT_Tempo.Text) And TXT_Tempo.Text.Length = 2 Then
            Invio_Comando(3, "3", TXT_Tempo.Text)
            If Chk_3T_OUT.Checked = True Then
                LBL_OUT3T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
            Else
                LBL_OUT3T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            End If
        Else
            Chk_3T_OUT.Checked = False
            TXT_Tempo.Text = "02"
        End If

    End Sub

    Private Sub Chk_4T_OUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_4T_OUT.Click

        If IsNumeric(TXT_Tempo.Text) And TXT_Tempo.Text.Length = 2 Then
            Invio_Comando(3, "4", TXT_Tempo.Text)
            If Chk_4T_OUT.Checked = True Then
                LBL_OUT4T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
            Else
                LBL_OUT4T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
            End If
        Else
            Chk_4T_OUT.Checked = False
            TXT_Tempo.Text = "02"
        End If

    End Sub

    ''' <summary>
    ''' Parses the reply held in letto_temp, which ends in "#", by its first five characters. Any
    ''' other prefix leaves Tipo_risposta at 0, and the reply is only logged.
    ''' </summary>
    Function Controlla_Risposta()
        Dim Tipo_risposta As Integer, titolo As String

        titolo = Mid(letto_temp, 1, 5)

        If titolo = "*/OUT" Then Tipo_risposta = 1
        If titolo = "*/INP" Then Tipo_risposta = 2
        If titolo = "*/NAM" Then Tipo_risposta = 3
        TXT_LOG.AppendText("RICEVUTO: " & letto_temp & Chr(13) & Chr(10))

        Select Case Tipo_risposta
            Case 1  '1 = out
                If letto_temp.Length = 10 Then
                    ' Positions 6 to 9 are outputs 1 to 4. Only the character "1" counts as on,
                    ' and any other character counts as off.
                    If Mid(letto_temp, 6, 1) = "1" Then
                        LBL_OUT1.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
                        LBL_OUT1T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
                        Chk_1_OUT.Checked = True
                        Chk_1T_OUT.Checked = True
                    Else
                        LBL_OUT1.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
                        LBL_OUT1T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
                        Chk_1_OUT.Checked = False
                        Chk_1T_OUT.Checked = False
                    End If

                    If Mid(letto_temp, 7, 1) = "1" Then
                        LBL_OUT2.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
                        LBL_OUT2T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
                        Chk_2_OUT.Checked = True
                        Chk_2T_OUT.Checked = True
                    Else
                        LBL_OUT2.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
                        LBL_OUT2T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
                        Chk_2_OUT.Checked = False
                        Chk_2T_OUT.Checked = False
                    End If

                    If Mid(letto_temp, 8, 1) = "1" Then
                        LBL_OUT3.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
                        LBL_OUT3T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
                        Chk_3_OUT.Checked = True
                        Chk_3T_OUT.Checked = True
                    Else
                        LBL_OUT3.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
                        LBL_OUT3T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
                        Chk_3_OUT.Checked = False
                        Chk_3T_OUT.Checked = False
                    End If

                    If Mid(letto_temp, 9, 1) = "1" Then
                        LBL_OUT4.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
                        LBL_OUT4T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
                        Chk_4_OUT.Checked = True
                        Chk_4T_OUT.Checked = True
                    Else
                        LBL_OUT4.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
                        LBL_OUT4T.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
                        Chk_4T_OUT.Checked = False
                        Chk_4_OUT.Checked = False
                    End If
                End If

            Case 2  '2 = in
                If letto_temp.Length = 10 Then
                    If Mid(letto_temp, 6, 1) = "1" Then
                        LBL_IN1.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
                    Else
                        LBL_IN1.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
                    End If

                    If Mid(letto_temp, 7, 1) = "1" Then
                        LBL_IN2.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
                    Else
                        LBL_IN2.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
                    End If

                    If Mid(letto_temp, 8, 1) = "1" Then
                        LBL_IN3.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
                    Else
                        LBL_IN3.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
                    End If

                    If Mid(letto_temp, 9, 1) = "1" Then
                        LBL_IN4.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Rosso.JPG")
                    Else
                        LBL_IN4.Image = Image.FromFile(CurDir() & "/Immagini/OUT_B_Grigio.JPG")
                    End If
                End If

            Case 3  '3 = Nome
                StatusBarPanel1.Text = "Modulo: " & Mid(letto_temp, 8, letto_temp.Length - 9)
        End Select
    End Function

    Private Sub BT_NomeImposta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_NomeImposta.Click

        ' A name needs at least two characters. Shorter input is ignored and stays in the box.
        If TXT_Nome.Text.Length > 1 Then
            Invio_Comando(6, TXT_Nome.Text, "")
            TXT_Nome.Text = ""
        End If

    End Sub

    Private Sub BT_NomeRichiedi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_NomeRichiedi.Click

        Invio_Comando(5, "", "")

    End Sub

    Private Sub Timer_Nome_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Nome.Tick

        ' The name has its own counter conta_nome and leaves Timer_OUT's conta alone.
        conta_nome = conta_nome + 1

        If conta_nome <= Len(nome) Then
            AxMSComm.Output = Mid(nome, conta_nome, 1)
            Exit Sub
        Else
            Timer_Nome.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' End stops the whole application at once, so closing this form, from the window or through
    ''' Menu_Esci, ends the program.
    ''' </summary>
    Private Sub Frm_Menu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        End

    End Sub

    Private Sub Menu_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Esci.Click

        Me.Close()

    End Sub

    Private Sub MenuInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuInfo.Click

        ' A new Frm_About is created each time. This form is hidden and disabled while the dialog
        ' is shown modally, and it comes back once ShowDialog returns.
        FormInfo = New Frm_About()
        Me.Visible = False
        Me.Enabled = False
        FormInfo.ShowDialog()
        Me.Enabled = True
        Me.Visible = True

    End Sub

End Class
