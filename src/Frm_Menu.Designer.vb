Partial Class Frm_Menu
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TXT_LOG As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Bt_AggiornaCOM As System.Windows.Forms.Button
    Friend WithEvents Bt_Connetti As System.Windows.Forms.Button
    Friend WithEvents Cmb_COM As System.Windows.Forms.ComboBox
    Friend WithEvents AxMSComm As AxMSCommLib.AxMSComm
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Bt_Invia As System.Windows.Forms.Button
    Friend WithEvents Txt_Invia As System.Windows.Forms.TextBox
    Friend WithEvents Bt_PuliziaLOG As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Bt_Reset_OUT As System.Windows.Forms.Button
    Friend WithEvents Chk_2_OUT As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_1_OUT As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Bt_AttivaOUT As System.Windows.Forms.Button
    Friend WithEvents BT_StatoIN As System.Windows.Forms.Button
    Friend WithEvents Chk_4_OUT As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_3_OUT As System.Windows.Forms.CheckBox
    Friend WithEvents Timer_OUT As System.Windows.Forms.Timer
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Chk_4T_OUT As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_3T_OUT As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_2T_OUT As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_1T_OUT As System.Windows.Forms.CheckBox
    Friend WithEvents TXT_Tempo As System.Windows.Forms.TextBox
    Friend WithEvents BT_NomeImposta As System.Windows.Forms.Button
    Friend WithEvents BT_NomeRichiedi As System.Windows.Forms.Button
    Friend WithEvents TXT_Nome As System.Windows.Forms.TextBox
    Friend WithEvents Timer_Nome As System.Windows.Forms.Timer
    Friend WithEvents LBL_OUT1T As System.Windows.Forms.Label
    Friend WithEvents LBL_OUT2T As System.Windows.Forms.Label
    Friend WithEvents LBL_OUT3T As System.Windows.Forms.Label
    Friend WithEvents LBL_OUT4T As System.Windows.Forms.Label
    Friend WithEvents LBL_OUT4 As System.Windows.Forms.Label
    Friend WithEvents LBL_OUT3 As System.Windows.Forms.Label
    Friend WithEvents LBL_OUT2 As System.Windows.Forms.Label
    Friend WithEvents LBL_OUT1 As System.Windows.Forms.Label
    Friend WithEvents LBL_IN4 As System.Windows.Forms.Label
    Friend WithEvents LBL_IN3 As System.Windows.Forms.Label
    Friend WithEvents LBL_IN2 As System.Windows.Forms.Label
    Friend WithEvents LBL_IN1 As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Menu_Esci As System.Windows.Forms.MenuItem
    Friend WithEvents MenuInfo As System.Windows.Forms.MenuItem

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata utilizzando Progettazione Windows Form. 
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_Menu))
        Me.TXT_LOG = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Bt_AggiornaCOM = New System.Windows.Forms.Button
        Me.Bt_Connetti = New System.Windows.Forms.Button
        Me.Cmb_COM = New System.Windows.Forms.ComboBox
        Me.AxMSComm = New AxMSCommLib.AxMSComm
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.Bt_Invia = New System.Windows.Forms.Button
        Me.Txt_Invia = New System.Windows.Forms.TextBox
        Me.Bt_PuliziaLOG = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LBL_OUT4 = New System.Windows.Forms.Label
        Me.LBL_OUT3 = New System.Windows.Forms.Label
        Me.LBL_OUT2 = New System.Windows.Forms.Label
        Me.LBL_OUT1 = New System.Windows.Forms.Label
        Me.Bt_Reset_OUT = New System.Windows.Forms.Button
        Me.Bt_AttivaOUT = New System.Windows.Forms.Button
        Me.Chk_4_OUT = New System.Windows.Forms.CheckBox
        Me.Chk_3_OUT = New System.Windows.Forms.CheckBox
        Me.Chk_2_OUT = New System.Windows.Forms.CheckBox
        Me.Chk_1_OUT = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LBL_IN4 = New System.Windows.Forms.Label
        Me.LBL_IN3 = New System.Windows.Forms.Label
        Me.LBL_IN2 = New System.Windows.Forms.Label
        Me.LBL_IN1 = New System.Windows.Forms.Label
        Me.BT_StatoIN = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.BT_NomeRichiedi = New System.Windows.Forms.Button
        Me.BT_NomeImposta = New System.Windows.Forms.Button
        Me.TXT_Nome = New System.Windows.Forms.TextBox
        Me.Timer_OUT = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.LBL_OUT4T = New System.Windows.Forms.Label
        Me.LBL_OUT3T = New System.Windows.Forms.Label
        Me.LBL_OUT2T = New System.Windows.Forms.Label
        Me.LBL_OUT1T = New System.Windows.Forms.Label
        Me.TXT_Tempo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Chk_4T_OUT = New System.Windows.Forms.CheckBox
        Me.Chk_3T_OUT = New System.Windows.Forms.CheckBox
        Me.Chk_2T_OUT = New System.Windows.Forms.CheckBox
        Me.Chk_1T_OUT = New System.Windows.Forms.CheckBox
        Me.Timer_Nome = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.Menu_Esci = New System.Windows.Forms.MenuItem
        Me.MenuInfo = New System.Windows.Forms.MenuItem
        Me.GroupBox1.SuspendLayout()
        CType(Me.AxMSComm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TXT_LOG
        '
        Me.TXT_LOG.Location = New System.Drawing.Point(8, 64)
        Me.TXT_LOG.Multiline = True
        Me.TXT_LOG.Name = "TXT_LOG"
        Me.TXT_LOG.ReadOnly = True
        Me.TXT_LOG.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TXT_LOG.Size = New System.Drawing.Size(240, 264)
        Me.TXT_LOG.TabIndex = 0
        Me.TXT_LOG.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Bt_AggiornaCOM)
        Me.GroupBox1.Controls.Add(Me.Bt_Connetti)
        Me.GroupBox1.Controls.Add(Me.Cmb_COM)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 48)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "COM:"
        '
        'Bt_AggiornaCOM
        '
        Me.Bt_AggiornaCOM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Bt_AggiornaCOM.Location = New System.Drawing.Point(160, 14)
        Me.Bt_AggiornaCOM.Name = "Bt_AggiornaCOM"
        Me.Bt_AggiornaCOM.Size = New System.Drawing.Size(72, 24)
        Me.Bt_AggiornaCOM.TabIndex = 2
        Me.Bt_AggiornaCOM.Text = "Aggiorna"
        '
        'Bt_Connetti
        '
        Me.Bt_Connetti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Bt_Connetti.Location = New System.Drawing.Point(88, 14)
        Me.Bt_Connetti.Name = "Bt_Connetti"
        Me.Bt_Connetti.Size = New System.Drawing.Size(72, 24)
        Me.Bt_Connetti.TabIndex = 1
        Me.Bt_Connetti.Text = "Connetti"
        '
        'Cmb_COM
        '
        Me.Cmb_COM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_COM.Location = New System.Drawing.Point(8, 16)
        Me.Cmb_COM.MaxLength = 5
        Me.Cmb_COM.Name = "Cmb_COM"
        Me.Cmb_COM.Size = New System.Drawing.Size(72, 21)
        Me.Cmb_COM.TabIndex = 0
        '
        'AxMSComm
        '
        Me.AxMSComm.ContainingControl = Me
        Me.AxMSComm.Enabled = True
        Me.AxMSComm.Location = New System.Drawing.Point(120, 40)
        Me.AxMSComm.Name = "AxMSComm"
        Me.AxMSComm.OcxState = CType(resources.GetObject("AxMSComm.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMSComm.Size = New System.Drawing.Size(38, 38)
        Me.AxMSComm.TabIndex = 3
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 400)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(424, 24)
        Me.StatusBar1.SizingGrip = False
        Me.StatusBar1.TabIndex = 24
        Me.StatusBar1.Text = "StatusBar1"
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Text = "Modulo: - - - - -"
        Me.StatusBarPanel1.Width = 200
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Width = 85
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Text = "Porta seriale chiusa"
        Me.StatusBarPanel3.Width = 140
        '
        'Bt_Invia
        '
        Me.Bt_Invia.Enabled = False
        Me.Bt_Invia.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Bt_Invia.Location = New System.Drawing.Point(168, 334)
        Me.Bt_Invia.Name = "Bt_Invia"
        Me.Bt_Invia.Size = New System.Drawing.Size(80, 24)
        Me.Bt_Invia.TabIndex = 35
        Me.Bt_Invia.Text = "In&via"
        '
        'Txt_Invia
        '
        Me.Txt_Invia.Enabled = False
        Me.Txt_Invia.Location = New System.Drawing.Point(8, 336)
        Me.Txt_Invia.MaxLength = 50
        Me.Txt_Invia.Name = "Txt_Invia"
        Me.Txt_Invia.Size = New System.Drawing.Size(152, 20)
        Me.Txt_Invia.TabIndex = 34
        Me.Txt_Invia.Text = ""
        '
        'Bt_PuliziaLOG
        '
        Me.Bt_PuliziaLOG.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Bt_PuliziaLOG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Bt_PuliziaLOG.Location = New System.Drawing.Point(8, 368)
        Me.Bt_PuliziaLOG.Name = "Bt_PuliziaLOG"
        Me.Bt_PuliziaLOG.Size = New System.Drawing.Size(240, 24)
        Me.Bt_PuliziaLOG.TabIndex = 33
        Me.Bt_PuliziaLOG.Text = "Pulisci Finestra di LOG"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LBL_OUT4)
        Me.GroupBox3.Controls.Add(Me.LBL_OUT3)
        Me.GroupBox3.Controls.Add(Me.LBL_OUT2)
        Me.GroupBox3.Controls.Add(Me.LBL_OUT1)
        Me.GroupBox3.Controls.Add(Me.Bt_Reset_OUT)
        Me.GroupBox3.Controls.Add(Me.Bt_AttivaOUT)
        Me.GroupBox3.Controls.Add(Me.Chk_4_OUT)
        Me.GroupBox3.Controls.Add(Me.Chk_3_OUT)
        Me.GroupBox3.Controls.Add(Me.Chk_2_OUT)
        Me.GroupBox3.Controls.Add(Me.Chk_1_OUT)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(256, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(160, 96)
        Me.GroupBox3.TabIndex = 36
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Uscite bistabile:"
        '
        'LBL_OUT4
        '
        Me.LBL_OUT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_OUT4.Image = CType(resources.GetObject("LBL_OUT4.Image"), System.Drawing.Image)
        Me.LBL_OUT4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBL_OUT4.Location = New System.Drawing.Point(124, 13)
        Me.LBL_OUT4.Name = "LBL_OUT4"
        Me.LBL_OUT4.Size = New System.Drawing.Size(32, 32)
        Me.LBL_OUT4.TabIndex = 43
        Me.LBL_OUT4.Text = "4"
        Me.LBL_OUT4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LBL_OUT3
        '
        Me.LBL_OUT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_OUT3.Image = CType(resources.GetObject("LBL_OUT3.Image"), System.Drawing.Image)
        Me.LBL_OUT3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBL_OUT3.Location = New System.Drawing.Point(84, 13)
        Me.LBL_OUT3.Name = "LBL_OUT3"
        Me.LBL_OUT3.Size = New System.Drawing.Size(32, 32)
        Me.LBL_OUT3.TabIndex = 42
        Me.LBL_OUT3.Text = "3"
        Me.LBL_OUT3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LBL_OUT2
        '
        Me.LBL_OUT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_OUT2.Image = CType(resources.GetObject("LBL_OUT2.Image"), System.Drawing.Image)
        Me.LBL_OUT2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBL_OUT2.Location = New System.Drawing.Point(44, 13)
        Me.LBL_OUT2.Name = "LBL_OUT2"
        Me.LBL_OUT2.Size = New System.Drawing.Size(32, 32)
        Me.LBL_OUT2.TabIndex = 41
        Me.LBL_OUT2.Text = "2"
        Me.LBL_OUT2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LBL_OUT1
        '
        Me.LBL_OUT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_OUT1.Image = CType(resources.GetObject("LBL_OUT1.Image"), System.Drawing.Image)
        Me.LBL_OUT1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBL_OUT1.Location = New System.Drawing.Point(4, 13)
        Me.LBL_OUT1.Name = "LBL_OUT1"
        Me.LBL_OUT1.Size = New System.Drawing.Size(32, 32)
        Me.LBL_OUT1.TabIndex = 40
        Me.LBL_OUT1.Text = "1"
        Me.LBL_OUT1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Bt_Reset_OUT
        '
        Me.Bt_Reset_OUT.Enabled = False
        Me.Bt_Reset_OUT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Bt_Reset_OUT.Location = New System.Drawing.Point(8, 64)
        Me.Bt_Reset_OUT.Name = "Bt_Reset_OUT"
        Me.Bt_Reset_OUT.Size = New System.Drawing.Size(72, 24)
        Me.Bt_Reset_OUT.TabIndex = 29
        Me.Bt_Reset_OUT.Text = "&Reset"
        '
        'Bt_AttivaOUT
        '
        Me.Bt_AttivaOUT.Enabled = False
        Me.Bt_AttivaOUT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Bt_AttivaOUT.Location = New System.Drawing.Point(80, 64)
        Me.Bt_AttivaOUT.Name = "Bt_AttivaOUT"
        Me.Bt_AttivaOUT.Size = New System.Drawing.Size(72, 24)
        Me.Bt_AttivaOUT.TabIndex = 28
        Me.Bt_AttivaOUT.Text = "Attiva &Tutte"
        '
        'Chk_4_OUT
        '
        Me.Chk_4_OUT.Enabled = False
        Me.Chk_4_OUT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Chk_4_OUT.Location = New System.Drawing.Point(134, 40)
        Me.Chk_4_OUT.Name = "Chk_4_OUT"
        Me.Chk_4_OUT.Size = New System.Drawing.Size(16, 24)
        Me.Chk_4_OUT.TabIndex = 23
        Me.Chk_4_OUT.Text = "CheckBox4"
        '
        'Chk_3_OUT
        '
        Me.Chk_3_OUT.Enabled = False
        Me.Chk_3_OUT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Chk_3_OUT.Location = New System.Drawing.Point(94, 40)
        Me.Chk_3_OUT.Name = "Chk_3_OUT"
        Me.Chk_3_OUT.Size = New System.Drawing.Size(16, 24)
        Me.Chk_3_OUT.TabIndex = 22
        Me.Chk_3_OUT.Text = "CheckBox3"
        '
        'Chk_2_OUT
        '
        Me.Chk_2_OUT.Enabled = False
        Me.Chk_2_OUT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Chk_2_OUT.Location = New System.Drawing.Point(54, 40)
        Me.Chk_2_OUT.Name = "Chk_2_OUT"
        Me.Chk_2_OUT.Size = New System.Drawing.Size(16, 24)
        Me.Chk_2_OUT.TabIndex = 21
        Me.Chk_2_OUT.Text = "CheckBox2"
        '
        'Chk_1_OUT
        '
        Me.Chk_1_OUT.Enabled = False
        Me.Chk_1_OUT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Chk_1_OUT.Location = New System.Drawing.Point(14, 40)
        Me.Chk_1_OUT.Name = "Chk_1_OUT"
        Me.Chk_1_OUT.Size = New System.Drawing.Size(16, 24)
        Me.Chk_1_OUT.TabIndex = 20
        Me.Chk_1_OUT.Text = "CheckBox1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LBL_IN4)
        Me.GroupBox2.Controls.Add(Me.LBL_IN3)
        Me.GroupBox2.Controls.Add(Me.LBL_IN2)
        Me.GroupBox2.Controls.Add(Me.LBL_IN1)
        Me.GroupBox2.Controls.Add(Me.AxMSComm)
        Me.GroupBox2.Controls.Add(Me.BT_StatoIN)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(256, 216)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(160, 80)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ingressi:"
        '
        'LBL_IN4
        '
        Me.LBL_IN4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_IN4.Image = CType(resources.GetObject("LBL_IN4.Image"), System.Drawing.Image)
        Me.LBL_IN4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBL_IN4.Location = New System.Drawing.Point(124, 16)
        Me.LBL_IN4.Name = "LBL_IN4"
        Me.LBL_IN4.Size = New System.Drawing.Size(32, 32)
        Me.LBL_IN4.TabIndex = 43
        Me.LBL_IN4.Text = "4"
        Me.LBL_IN4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LBL_IN3
        '
        Me.LBL_IN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_IN3.Image = CType(resources.GetObject("LBL_IN3.Image"), System.Drawing.Image)
        Me.LBL_IN3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBL_IN3.Location = New System.Drawing.Point(84, 16)
        Me.LBL_IN3.Name = "LBL_IN3"
        Me.LBL_IN3.Size = New System.Drawing.Size(32, 32)
        Me.LBL_IN3.TabIndex = 42
        Me.LBL_IN3.Text = "3"
        Me.LBL_IN3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LBL_IN2
        '
        Me.LBL_IN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_IN2.Image = CType(resources.GetObject("LBL_IN2.Image"), System.Drawing.Image)
        Me.LBL_IN2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBL_IN2.Location = New System.Drawing.Point(44, 16)
        Me.LBL_IN2.Name = "LBL_IN2"
        Me.LBL_IN2.Size = New System.Drawing.Size(32, 32)
        Me.LBL_IN2.TabIndex = 41
        Me.LBL_IN2.Text = "2"
        Me.LBL_IN2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LBL_IN1
        '
        Me.LBL_IN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_IN1.Image = CType(resources.GetObject("LBL_IN1.Image"), System.Drawing.Image)
        Me.LBL_IN1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBL_IN1.Location = New System.Drawing.Point(4, 16)
        Me.LBL_IN1.Name = "LBL_IN1"
        Me.LBL_IN1.Size = New System.Drawing.Size(32, 32)
        Me.LBL_IN1.TabIndex = 40
        Me.LBL_IN1.Text = "1"
        Me.LBL_IN1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BT_StatoIN
        '
        Me.BT_StatoIN.Enabled = False
        Me.BT_StatoIN.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BT_StatoIN.Location = New System.Drawing.Point(40, 48)
        Me.BT_StatoIN.Name = "BT_StatoIN"
        Me.BT_StatoIN.Size = New System.Drawing.Size(80, 24)
        Me.BT_StatoIN.TabIndex = 19
        Me.BT_StatoIN.Text = "Stato &IN"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BT_NomeRichiedi)
        Me.GroupBox4.Controls.Add(Me.BT_NomeImposta)
        Me.GroupBox4.Controls.Add(Me.TXT_Nome)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Location = New System.Drawing.Point(256, 304)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(160, 88)
        Me.GroupBox4.TabIndex = 38
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Nome Modulo:"
        '
        'BT_NomeRichiedi
        '
        Me.BT_NomeRichiedi.Enabled = False
        Me.BT_NomeRichiedi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BT_NomeRichiedi.Location = New System.Drawing.Point(80, 56)
        Me.BT_NomeRichiedi.Name = "BT_NomeRichiedi"
        Me.BT_NomeRichiedi.Size = New System.Drawing.Size(72, 24)
        Me.BT_NomeRichiedi.TabIndex = 2
        Me.BT_NomeRichiedi.Text = "Richiedi"
        '
        'BT_NomeImposta
        '
        Me.BT_NomeImposta.Enabled = False
        Me.BT_NomeImposta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BT_NomeImposta.Location = New System.Drawing.Point(8, 56)
        Me.BT_NomeImposta.Name = "BT_NomeImposta"
        Me.BT_NomeImposta.Size = New System.Drawing.Size(72, 24)
        Me.BT_NomeImposta.TabIndex = 1
        Me.BT_NomeImposta.Text = "Imposta"
        '
        'TXT_Nome
        '
        Me.TXT_Nome.Enabled = False
        Me.TXT_Nome.Location = New System.Drawing.Point(8, 24)
        Me.TXT_Nome.MaxLength = 22
        Me.TXT_Nome.Name = "TXT_Nome"
        Me.TXT_Nome.Size = New System.Drawing.Size(144, 20)
        Me.TXT_Nome.TabIndex = 0
        Me.TXT_Nome.Text = ""
        '
        'Timer_OUT
        '
        Me.Timer_OUT.Interval = 1000
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LBL_OUT4T)
        Me.GroupBox5.Controls.Add(Me.LBL_OUT3T)
        Me.GroupBox5.Controls.Add(Me.LBL_OUT2T)
        Me.GroupBox5.Controls.Add(Me.LBL_OUT1T)
        Me.GroupBox5.Controls.Add(Me.TXT_Tempo)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Chk_4T_OUT)
        Me.GroupBox5.Controls.Add(Me.Chk_3T_OUT)
        Me.GroupBox5.Controls.Add(Me.Chk_2T_OUT)
        Me.GroupBox5.Controls.Add(Me.Chk_1T_OUT)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Location = New System.Drawing.Point(256, 112)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(160, 96)
        Me.GroupBox5.TabIndex = 39
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Uscite monostabile:"
        '
        'LBL_OUT4T
        '
        Me.LBL_OUT4T.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_OUT4T.Image = CType(resources.GetObject("LBL_OUT4T.Image"), System.Drawing.Image)
        Me.LBL_OUT4T.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBL_OUT4T.Location = New System.Drawing.Point(124, 13)
        Me.LBL_OUT4T.Name = "LBL_OUT4T"
        Me.LBL_OUT4T.Size = New System.Drawing.Size(32, 32)
        Me.LBL_OUT4T.TabIndex = 39
        Me.LBL_OUT4T.Text = "4"
        Me.LBL_OUT4T.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LBL_OUT3T
        '
        Me.LBL_OUT3T.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_OUT3T.Image = CType(resources.GetObject("LBL_OUT3T.Image"), System.Drawing.Image)
        Me.LBL_OUT3T.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBL_OUT3T.Location = New System.Drawing.Point(84, 13)
        Me.LBL_OUT3T.Name = "LBL_OUT3T"
        Me.LBL_OUT3T.Size = New System.Drawing.Size(32, 32)
        Me.LBL_OUT3T.TabIndex = 38
        Me.LBL_OUT3T.Text = "3"
        Me.LBL_OUT3T.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LBL_OUT2T
        '
        Me.LBL_OUT2T.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_OUT2T.Image = CType(resources.GetObject("LBL_OUT2T.Image"), System.Drawing.Image)
        Me.LBL_OUT2T.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBL_OUT2T.Location = New System.Drawing.Point(44, 13)
        Me.LBL_OUT2T.Name = "LBL_OUT2T"
        Me.LBL_OUT2T.Size = New System.Drawing.Size(32, 32)
        Me.LBL_OUT2T.TabIndex = 37
        Me.LBL_OUT2T.Text = "2"
        Me.LBL_OUT2T.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LBL_OUT1T
        '
        Me.LBL_OUT1T.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_OUT1T.Image = CType(resources.GetObject("LBL_OUT1T.Image"), System.Drawing.Image)
        Me.LBL_OUT1T.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBL_OUT1T.Location = New System.Drawing.Point(4, 13)
        Me.LBL_OUT1T.Name = "LBL_OUT1T"
        Me.LBL_OUT1T.Size = New System.Drawing.Size(32, 32)
        Me.LBL_OUT1T.TabIndex = 36
        Me.LBL_OUT1T.Text = "1"
        Me.LBL_OUT1T.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TXT_Tempo
        '
        Me.TXT_Tempo.Enabled = False
        Me.TXT_Tempo.Location = New System.Drawing.Point(96, 66)
        Me.TXT_Tempo.MaxLength = 2
        Me.TXT_Tempo.Name = "TXT_Tempo"
        Me.TXT_Tempo.Size = New System.Drawing.Size(20, 20)
        Me.TXT_Tempo.TabIndex = 34
        Me.TXT_Tempo.Text = "02"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(48, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Secondi:"
        '
        'Chk_4T_OUT
        '
        Me.Chk_4T_OUT.Enabled = False
        Me.Chk_4T_OUT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Chk_4T_OUT.Location = New System.Drawing.Point(134, 40)
        Me.Chk_4T_OUT.Name = "Chk_4T_OUT"
        Me.Chk_4T_OUT.Size = New System.Drawing.Size(16, 24)
        Me.Chk_4T_OUT.TabIndex = 23
        Me.Chk_4T_OUT.Text = "CheckBox4"
        '
        'Chk_3T_OUT
        '
        Me.Chk_3T_OUT.Enabled = False
        Me.Chk_3T_OUT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Chk_3T_OUT.Location = New System.Drawing.Point(94, 40)
        Me.Chk_3T_OUT.Name = "Chk_3T_OUT"
        Me.Chk_3T_OUT.Size = New System.Drawing.Size(16, 24)
        Me.Chk_3T_OUT.TabIndex = 22
        Me.Chk_3T_OUT.Text = "CheckBox3"
        '
        'Chk_2T_OUT
        '
        Me.Chk_2T_OUT.Enabled = False
        Me.Chk_2T_OUT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Chk_2T_OUT.Location = New System.Drawing.Point(54, 40)
        Me.Chk_2T_OUT.Name = "Chk_2T_OUT"
        Me.Chk_2T_OUT.Size = New System.Drawing.Size(16, 24)
        Me.Chk_2T_OUT.TabIndex = 21
        Me.Chk_2T_OUT.Text = "CheckBox2"
        '
        'Chk_1T_OUT
        '
        Me.Chk_1T_OUT.Enabled = False
        Me.Chk_1T_OUT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Chk_1T_OUT.Location = New System.Drawing.Point(14, 40)
        Me.Chk_1T_OUT.Name = "Chk_1T_OUT"
        Me.Chk_1T_OUT.Size = New System.Drawing.Size(16, 24)
        Me.Chk_1T_OUT.TabIndex = 20
        Me.Chk_1T_OUT.Text = "CheckBox1"
        '
        'Timer_Nome
        '
        Me.Timer_Nome.Interval = 10
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuInfo})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu_Esci})
        Me.MenuItem1.Text = "&File"
        '
        'Menu_Esci
        '
        Me.Menu_Esci.Index = 0
        Me.Menu_Esci.Text = "&Esci"
        '
        'MenuInfo
        '
        Me.MenuInfo.Index = 1
        Me.MenuInfo.Text = "&?"
        '
        'Frm_Menu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 424)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Bt_PuliziaLOG)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TXT_LOG)
        Me.Controls.Add(Me.Txt_Invia)
        Me.Controls.Add(Me.Bt_Invia)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Frm_Menu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BT4I4O"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.AxMSComm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
