Partial Class Frm_About
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
	Friend WithEvents Bt_Esci As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Labelbl_Versione As System.Windows.Forms.Label
	Friend WithEvents Lbl_versione As System.Windows.Forms.Label
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents Lbl_Nome As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Lbl_Produttore As System.Windows.Forms.Label
	Friend WithEvents Lbl_Lingua As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_About))
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Bt_Esci = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Labelbl_Versione = New System.Windows.Forms.Label()
        Me.Lbl_versione = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Lbl_Nome = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lbl_Produttore = New System.Windows.Forms.Label()
        Me.Lbl_Lingua = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LinkLabel1
        '
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LinkLabel1.Location = New System.Drawing.Point(136, 120)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(72, 16)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Tag = "www.vendor-site.example"
        Me.LinkLabel1.Text = "Sito Internet"
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'Bt_Esci
        '
        Me.Bt_Esci.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Bt_Esci.Location = New System.Drawing.Point(120, 192)
        Me.Bt_Esci.Name = "Bt_Esci"
        Me.Bt_Esci.Size = New System.Drawing.Size(80, 24)
        Me.Bt_Esci.TabIndex = 1
        Me.Bt_Esci.Text = "&Esci"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(24, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Vieni a visitare il nostro  "
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(197, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "per avere maggiori"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(24, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(272, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "dettagli sul prodotto e verificare  la disponibilità di"
        '
        'Labelbl_Versione
        '
        Me.Labelbl_Versione.BackColor = System.Drawing.Color.Transparent
        Me.Labelbl_Versione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelbl_Versione.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Labelbl_Versione.Location = New System.Drawing.Point(16, 64)
        Me.Labelbl_Versione.Name = "Labelbl_Versione"
        Me.Labelbl_Versione.Size = New System.Drawing.Size(56, 16)
        Me.Labelbl_Versione.TabIndex = 5
        Me.Labelbl_Versione.Text = "Versione:"
        '
        'Lbl_versione
        '
        Me.Lbl_versione.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_versione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_versione.Location = New System.Drawing.Point(80, 64)
        Me.Lbl_versione.Name = "Lbl_versione"
        Me.Lbl_versione.Size = New System.Drawing.Size(128, 16)
        Me.Lbl_versione.TabIndex = 6
        Me.Lbl_versione.Text = "1.0.0"
        Me.Lbl_versione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Lbl_Nome
        '
        Me.Lbl_Nome.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Nome.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Nome.Location = New System.Drawing.Point(72, 16)
        Me.Lbl_Nome.Name = "Lbl_Nome"
        Me.Lbl_Nome.Size = New System.Drawing.Size(232, 24)
        Me.Lbl_Nome.TabIndex = 8
        Me.Lbl_Nome.Text = "Nome APP."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Location = New System.Drawing.Point(16, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Produttore:"
        '
        'Lbl_Produttore
        '
        Me.Lbl_Produttore.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Produttore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Produttore.Location = New System.Drawing.Point(80, 80)
        Me.Lbl_Produttore.Name = "Lbl_Produttore"
        Me.Lbl_Produttore.Size = New System.Drawing.Size(128, 16)
        Me.Lbl_Produttore.TabIndex = 10
        Me.Lbl_Produttore.Text = "1.0.0"
        Me.Lbl_Produttore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Lingua
        '
        Me.Lbl_Lingua.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Lingua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Lingua.Location = New System.Drawing.Point(80, 96)
        Me.Lbl_Lingua.Name = "Lbl_Lingua"
        Me.Lbl_Lingua.Size = New System.Drawing.Size(128, 16)
        Me.Lbl_Lingua.TabIndex = 12
        Me.Lbl_Lingua.Text = "1.0.0"
        Me.Lbl_Lingua.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label6.Location = New System.Drawing.Point(16, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Lingua:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(24, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(272, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Potrai inoltre consultare tutti i prodotti da noi trattati."
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(24, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(272, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "nuovi aggiornamenti software."
        '
        'Frm_About
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(320, 222)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lbl_Lingua)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Lbl_Produttore)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Lbl_versione)
        Me.Controls.Add(Me.Lbl_Nome)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Labelbl_Versione)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Bt_Esci)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About...."
        Me.ResumeLayout(False)

    End Sub
End Class
