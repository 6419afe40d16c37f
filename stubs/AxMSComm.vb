' Stand-in for the MSComm ActiveX control (AxMSCommLib.AxMSComm), which needs Windows COM and
' is not available here. It opens the file named "COM" & CommPort in the working folder (on this
' machine a pseudo-terminal that socat links there) through libc, and polls it with a Timer on
' the UI thread. Only the members that the forms use.
Namespace Global.AxMSCommLib

    Public Class AxMSComm
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private Declare Function open Lib "libc" (ByVal path As String, ByVal flags As Integer) As Integer
        Private Declare Function read Lib "libc" (ByVal fd As Integer, ByVal buf() As Byte, ByVal count As IntPtr) As IntPtr
        Private Declare Function write Lib "libc" (ByVal fd As Integer, ByVal buf() As Byte, ByVal count As IntPtr) As IntPtr
        Private Declare Function close Lib "libc" (ByVal fd As Integer) As Integer

        ' O_RDWR | O_NOCTTY | O_NONBLOCK
        Private Const OpenFlags As Integer = 2 Or &H100 Or &H800

        Private WithEvents Poll As New System.Windows.Forms.Timer With {.Interval = 10}
        Private Shared ReadOnly Latin1 As System.Text.Encoding = System.Text.Encoding.GetEncoding(28591)
        Private fd As Integer = -1
        Private received As String = ""

        Public Event OnComm As EventHandler

        Public Property ContainingControl As ContainerControl
        Public Property OcxState As AxHost.State
        Public Property CommPort As Short = 1
        ' Kept as given ("baud,parity,data,stop"): a pseudo-terminal has no line speed.
        Public Property Settings As String = "9600,N,8,1"
        Public Property RThreshold As Short
        Public Property InputLen As Short

        Public Sub New()
            Visible = False
        End Sub

        Public Property PortOpen As Boolean
            Get
                Return fd >= 0
            End Get
            Set(ByVal value As Boolean)
                If value = PortOpen Then Exit Property
                If value Then
                    Dim handle As Integer = open(System.IO.Path.Combine(CurDir(), "COM" & CommPort), OpenFlags)
                    If handle < 0 Then Throw New System.IO.IOException("COM" & CommPort & " non disponibile")
                    fd = handle
                    received = ""
                    Poll.Enabled = True
                Else
                    Poll.Enabled = False
                    close(fd)
                    fd = -1
                    received = ""
                End If
            End Set
        End Property

        Public WriteOnly Property Output As String
            Set(ByVal value As String)
                Dim data As Byte() = Latin1.GetBytes(value)
                write(fd, data, New IntPtr(data.Length))
            End Set
        End Property

        Public ReadOnly Property InBufferCount As Short
            Get
                Return received.Length
            End Get
        End Property

        Public ReadOnly Property Input As String
            Get
                Dim count As Integer = received.Length
                If InputLen > 0 AndAlso InputLen < count Then count = InputLen
                Input = received.Substring(0, count)
                received = received.Substring(count)
            End Get
        End Property

        Private Sub Poll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Poll.Tick
            Dim buf(255) As Byte
            Dim n As Integer = read(fd, buf, New IntPtr(buf.Length)).ToInt32()
            If n <= 0 Then Exit Sub
            received &= Latin1.GetString(buf, 0, n)
            ' Like the control, one event for what has arrived since the last poll, however many
            ' characters that is.
            If RThreshold > 0 Then RaiseEvent OnComm(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                PortOpen = False
                Poll.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
