''' <summary>
''' Module-level public fields shared across the program: serial settings default to 9600 baud,
''' parity "N", 8 data bits and 1 stop bit, and form references start as Nothing.
''' </summary>
Module Variabili
    Public BaudRate As Integer = 9600
    Public Parita As String = "N"
    Public bitDati As Integer = 8
    Public bitStop As Integer = 1
    Public FormMenu As Frm_Menu
    Public conta As Integer = 0
    Public FormInfo As Frm_About
    Public BufferSeriale As Integer
    Public concatena As Boolean = False
    Public richiesta As Integer
    Public attiva_disattiva As Integer
    Public letto_temp As String
    Public conta_nome As Integer
    Public nome As String
End Module
