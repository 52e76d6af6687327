' The board's end of the link: stubs/arduino, started from the test's working folder.
Friend Class Board
    Implements IDisposable

    Private ReadOnly processo As Process
    Private ReadOnly scritto As New Text.StringBuilder

    Sub New(port As String)
        Dim script As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "arduino")
        processo = Process.Start(New ProcessStartInfo(script, port) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True,
            .WorkingDirectory = Environment.CurrentDirectory})
        ' A background thread copies each character of the script's output into scritto until Read
        ' returns -1 at end of stream; the lock is needed because Received reads the same builder
        ' from the test thread.
        Dim lettore As New Threading.Thread(
            Sub()
                Dim c As Integer = processo.StandardOutput.Read()
                Do While c >= 0
                    SyncLock scritto
                        scritto.Append(ChrW(c))
                    End SyncLock
                    c = processo.StandardOutput.Read()
                Loop
            End Sub) With {.IsBackground = True}
        lettore.Start()
        ' The constructor returns only once the port file exists in the working folder, or fails
        ' the test after WaitFor's ten-second default.
        Assert.True(FormTests.WaitFor(Function() System.IO.File.Exists(port)))
    End Sub

    ' What the program has written to the board.
    ReadOnly Property Received As String
        Get
            SyncLock scritto
                Return scritto.ToString
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' The default vbLf ending completes a line for ReadLine; an empty ending leaves half a line
    ''' waiting.
    ''' </summary>
    Sub Send(line As String, Optional ending As String = vbLf)
        processo.StandardInput.Write(line & ending)
        processo.StandardInput.Flush()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        processo.StandardInput.Close()
        ' If the script has not exited within three seconds of its input closing, it is killed.
        If Not processo.WaitForExit(3000) Then processo.Kill()
    End Sub
End Class
