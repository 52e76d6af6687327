' Stand-in for System.IO.Ports.SerialPort, compiled into the program when it is built off Windows
' (see src/ArduinoVBnet.vbproj); on Windows the real class serves. Mono's class cannot serve here:
' on a pseudo-terminal its Open throws IOException "Inappropriate ioctl for device" (it sets DTR),
' and it never raises DataReceived. This one opens PortName as a file in the working folder (the
' link that stubs/arduino makes), reads what arrives on a background thread and raises
' DataReceived there. Only the members that Form1 calls.
Namespace IO.Ports
    Public Class SerialPort
        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 9600
        Public Event DataReceived As System.IO.Ports.SerialDataReceivedEventHandler

        Private lettura As System.IO.FileStream
        Private scrittura As System.IO.FileStream
        ' What has arrived and not yet been read by ReadLine.
        Private ReadOnly ricevuti As New System.Text.StringBuilder

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return lettura IsNot Nothing
            End Get
        End Property

        ' A port that does not exist throws FileNotFoundException.
        Public Sub Open()
            If IsOpen Then Throw New InvalidOperationException("The port is already open.")
            Dim condivisa As System.IO.FileShare = System.IO.FileShare.ReadWrite
            scrittura = New System.IO.FileStream(PortName, System.IO.FileMode.Open, System.IO.FileAccess.Write, condivisa)
            lettura = New System.IO.FileStream(PortName, System.IO.FileMode.Open, System.IO.FileAccess.Read, condivisa)
            Dim ascolto As New Threading.Thread(AddressOf Ascolta) With {.IsBackground = True}
            ascolto.Start()
        End Sub

        Private Sub Ascolta()
            Try
                Do While Leggi()
                    ' SerialDataReceivedEventArgs has no public constructor, and Form1 does not
                    ' read it.
                    RaiseEvent DataReceived(Me, Nothing)
                Loop
            Catch ex As Exception When TypeOf ex Is System.IO.IOException OrElse TypeOf ex Is ObjectDisposedException OrElse Not IsOpen
                ' The port was closed, or the board's end went away.
            End Try
        End Sub

        ' Waits for what arrives next and keeps it; False when the link has ended.
        Private Function Leggi() As Boolean
            Dim blocco(255) As Byte
            Dim letti As Integer = lettura.Read(blocco, 0, blocco.Length)
            ricevuti.Append(System.Text.Encoding.ASCII.GetString(blocco, 0, letti))
            Return letti > 0
        End Function

        ' The text up to the next newline, which is taken off what has arrived.
        Public Function ReadLine() As String
            Dim fine As Integer = ricevuti.ToString.IndexOf(vbLf)
            Do While fine < 0
                If Not Leggi() Then Throw New System.IO.EndOfStreamException
                fine = ricevuti.ToString.IndexOf(vbLf)
            Loop
            Dim riga As String = ricevuti.ToString(0, fine)
            ricevuti.Remove(0, fine + 1)
            Return riga
        End Function

        Public Sub Write(testo As String)
            Dim dati As Byte() = System.Text.Encoding.ASCII.GetBytes(testo)
            scrittura.Write(dati, 0, dati.Length)
            scrittura.Flush()
        End Sub

        Public Sub Close()
            lettura.Dispose()
            scrittura.Dispose()
            lettura = Nothing
        End Sub
    End Class
End Namespace
