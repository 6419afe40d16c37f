' Stand-in for the board (4 relay outputs, 4 inputs, a name), which is a device. It reads the
' program's commands, each ending in a carriage return, on standard input, answers on standard
' output, and writes every command it reads on standard error. socat joins it to a
' pseudo-terminal, e.g. socat pty,link=COM3,raw,echo=0 EXEC:"mono Scheda.exe 1010".
' Its argument gives the states of the four inputs (0000 when none).
Module Scheda

    Private ReadOnly Blocco As New Object
    Private ReadOnly Uscite() As Char = "0000".ToCharArray()
    Private Ingressi As String = "0000"
    Private Nome As String = ""

    Sub Main(ByVal args() As String)
        If args.Length > 0 Then Ingressi = args(0)
        Dim ingresso As IO.Stream = Console.OpenStandardInput()
        Dim comando As New Text.StringBuilder
        Do
            Dim carattere As Integer = ingresso.ReadByte()
            If carattere < 0 Then Exit Do
            If carattere = 13 Then
                Esegui(comando.ToString())
                comando.Clear()
            Else
                comando.Append(ChrW(carattere))
            End If
        Loop
    End Sub

    Private Sub Esegui(ByVal comando As String)
        Console.Error.WriteLine(comando)
        Dim uscita As Integer = Val(Mid(comando, 4, 1)) - 1
        If comando Like "[*]/R[1-4]AA" Then
            Imposta(uscita, "1"c)
        ElseIf comando Like "[*]/R[1-4]DD" Then
            Imposta(uscita, "0"c)
        ElseIf comando Like "[*]/R[1-4]##" Then
            Imposta(uscita, "1"c)
            Threading.Tasks.Task.Delay(CInt(Mid(comando, 5, 2)) * 1000).ContinueWith(Sub(t) Imposta(uscita, "0"c))
        ElseIf comando = "*/IIII" Then
            Rispondi("*/INP" & Ingressi & "#")
        ElseIf comando = "*/NAM?" Then
            Rispondi("*/NAM:""" & Nome & """#")
        ElseIf comando Like "[*]/NAM:""*""" Then
            Nome = Mid(comando, 8, comando.Length - 8)
            Rispondi("*/NAM:""" & Nome & """#")
        End If
    End Sub

    Private Sub Imposta(ByVal uscita As Integer, ByVal stato As Char)
        SyncLock Blocco
            Uscite(uscita) = stato
            Rispondi("*/OUT" & New String(Uscite) & "#")
        End SyncLock
    End Sub

    Private Sub Rispondi(ByVal risposta As String)
        SyncLock Blocco
            Console.Out.Write(risposta)
            Console.Out.Flush()
        End SyncLock
    End Sub

End Module
