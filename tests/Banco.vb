' Test helpers: a socat pseudo-terminal linked as COM<n> in the working folder, whose peer's
' standard error is collected, and the main form started as the program starts it.
Module Banco

    Public ReadOnly Cartella As String = AppDomain.CurrentDomain.BaseDirectory
    Public Const Scheda As String = "mono Scheda.exe 1010"

    Public Class Porta
        Implements IDisposable

        Public ReadOnly Ricevuti As New List(Of String)
        Private ReadOnly socat As Process

        Public Sub New(ByVal numero As Integer, ByVal peer As String)
            Dim link As String = IO.Path.Combine(Cartella, "COM" & numero)
            Dim info As New ProcessStartInfo("socat", "pty,link=" & link & ",raw,echo=0 EXEC:""" & peer & """")
            info.UseShellExecute = False
            info.RedirectStandardError = True
            info.WorkingDirectory = Cartella
            socat = New Process With {.StartInfo = info}
            AddHandler socat.ErrorDataReceived, Sub(s, e)
                                                     If e.Data IsNot Nothing Then SyncLock Ricevuti : Ricevuti.Add(e.Data) : End SyncLock
                                                 End Sub
            socat.Start()
            socat.BeginErrorReadLine()
            Attendi(Function() IO.File.Exists(link))
        End Sub

        Public Function Comandi() As String
            SyncLock Ricevuti
                Return String.Join("|", Ricevuti)
            End SyncLock
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            socat.Kill()
            socat.WaitForExit()
        End Sub

    End Class

    ''' <summary>Creates and shows the main form, as a fresh start of the program, and connects it.</summary>
    Public Function Avvia(Optional ByVal connetti As Boolean = True) As Frm_Menu
        ChDir(Cartella)
        conta = 0
        letto_temp = ""
        Dim form As New Frm_Menu()
        form.Show()
        Application.DoEvents()
        If connetti Then form.Bt_Connetti.PerformClick()
        Return form
    End Function

    ''' <summary>Runs the message loop until the condition holds or the time runs out.</summary>
    Public Function Attendi(ByVal condizione As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim fine As Date = Now.AddMilliseconds(ms)
        Do Until condizione()
            If Now > fine Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    Public Sub Aspetta(ByVal ms As Integer)
        Attendi(Function() False, ms)
    End Sub

    ''' <summary>Raises a control's event as a user's click or key press does.</summary>
    Public Sub Evento(ByVal controllo As Control, ByVal metodo As String, ByVal args As EventArgs)
        controllo.GetType().GetMethod(metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(controllo, {args})
    End Sub

    Public Sub Clicca(ByVal casella As CheckBox)
        Evento(casella, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>One letter a lamp: R red, G grey, - none.</summary>
    Public Function Lampade(ParamArray ByVal etichette() As Label) As String
        Return String.Concat(etichette.Select(Function(l) If(l.Image Is Nothing, "-", If(CType(l.Image, Drawing.Bitmap).GetPixel(8, 8).G < 64, "R", "G"))))
    End Function

    Public Function Spunte(ParamArray ByVal caselle() As CheckBox) As String
        Return String.Concat(caselle.Select(Function(c) If(c.Checked, "1", "0")))
    End Function

    Public Sub PulisciPorte()
        For Each link As String In IO.Directory.GetFiles(Cartella, "COM*")
            IO.File.Delete(link)
        Next
    End Sub

End Module
