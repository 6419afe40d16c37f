' Shows an about window: on load it fills labels with the application's product name, company,
' short version and a fixed language, and it closes from a button.
Option Strict Off
Option Explicit On
Public Class Frm_About
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

    Private Sub Bt_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Esci.Click
		Me.Close()
	End Sub
	
	Private Sub Frm_About_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		e.Cancel = False
	End Sub
	
	Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the address with the shell's default handler.
        System.Diagnostics.Process.Start("http://www.vendor-site.example")

    End Sub


    Private Sub Frm_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lbl_versione.Text = String.Join(".", Application.ProductVersion.Split("."c), 0, 2)
        Lbl_Nome.Text = Application.ProductName
        Lbl_Produttore.Text = Application.CompanyName
        Lbl_Lingua.Text = "Italiano"
    End Sub
End Class
