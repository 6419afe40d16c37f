' Test helpers: a socat pseudo-terminal linked as COM<n> in the working folder, whose peer's
' standard error is collected, and the main form started as the program starts it.
Module Banco

    Public ReadOnly Cartella As String = AppDomain.CurrentDomain.BaseDirectory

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

        Public Sub Dispose() Implements IDisposable.Dispose
            socat.Kill()
            socat.WaitForExit()
        End Sub

    End Class

    ''' <summary>Creates and shows the main form in a fresh working folder state.</summary>
    Public Function Avvia() As Frm_Menu
        ChDir(Cartella)
        conta = 0
        Dim form As New Frm_Menu()
        form.Show()
        Application.DoEvents()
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

    Public Sub PulisciPorte()
        For Each link As String In IO.Directory.GetFiles(Cartella, "COM*")
            IO.File.Delete(link)
        Next
    End Sub

End Module
