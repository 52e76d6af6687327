' Form1 joined to a board stand-in over the serial link.
Public Class LinkTests

    ' Chooses the port and clicks Connetti; True when a message box opened.
    Private Shared Function Connect(form As Form1, port As String) As Boolean
        form.Controls("comboPorteSeriali").Text = port
        Return FormTests.Click(form, "bConnetti")
    End Function

    <Fact>
    Public Sub ConnectReportsAMissingPortAndOpensTheBoards()
        Using board As New Board("COM3"), form As Form1 = FormTests.Shown()
            Dim label As Control = form.Controls("lConnessione")
            Assert.True(Connect(form, "COM9"))
            Assert.Equal("Non connesso", label.Text)
            Assert.Equal(Color.Red, label.ForeColor)
            Assert.Equal("", form.Controls("comboPorteSeriali").Text)
            Assert.False(Connect(form, "COM3"))
            Assert.Equal("Connesso con la Porta COM3 a 9600 baud", label.Text)
            Assert.Equal(Color.Blue, label.ForeColor)
            ' A second Connetti before the first reading leaves the open port as it is.
            Assert.False(Connect(form, "COM3"))
            Assert.Equal("Connesso con la Porta COM3 a 9600 baud", label.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReadingsShowOnlyFromLinesOfArduino()
        Using board As New Board("COM3"), form As Form1 = FormTests.Shown()
            Connect(form, "COM3")
            board.Send("23#480#Arduino")
            Assert.True(FormTests.WaitFor(Function() form.Controls("lArduino").Text = "Comunicazione con Arduino Ok"))
            Assert.Equal("23", form.Controls("lTemperatura").Text)
            Assert.Equal("480", form.Controls("lLuminosità").Text)
            Assert.False(form.Controls("bConnetti").Enabled)
            Assert.False(form.Controls("comboPorteSeriali").Enabled)
            board.Send("23#480")
            Assert.True(FormTests.WaitFor(Function() form.Controls("lArduino").Text = "Nessuna comunicazione con Arduino"))
        End Using
    End Sub

    <Fact>
    Public Sub SwitchesWriteBothLedStatesOnlyWhenConnected()
        Using board As New Board("COM3"), form As Form1 = FormTests.Shown()
            Assert.True(FormTests.Click(form, "SwitchD12"))
            Connect(form, "COM3")
            FormTests.Click(form, "SwitchD12")
            Assert.True(FormTests.WaitFor(Function() board.Received = "ON#OFF"))
            Assert.Equal(Color.Green, form.Controls("lD12").BackColor)
            Assert.Equal("Led verde ON", form.Controls("lLedVerde").Text)
            FormTests.Click(form, "SwitchD13")
            Assert.True(FormTests.WaitFor(Function() board.Received = "ON#OFFON#ON"))
            Assert.Equal(Color.Red, form.Controls("lD13").BackColor)
            Assert.Equal("Led rosso ON", form.Controls("lLedRosso").Text)
        End Using
    End Sub

    <Fact>
    Public Sub CloseWhileConnectedSwitchesBothLedsOff()
        Using board As New Board("COM3"), form As Form1 = FormTests.Shown()
            Connect(form, "COM3")
            FormTests.Click(form, "SwitchD12")
            FormTests.Click(form, "SwitchD13")
            ' Chiudi ends the program, which takes the controls off the closed window.
            Dim verde As Control = form.Controls("lLedVerde"), rosso As Control = form.Controls("lLedRosso")
            FormTests.Click(form, "bChiudi")
            Assert.True(FormTests.WaitFor(Function() board.Received = "ON#OFFON#ONOFF#OFF"))
            Assert.Equal("", verde.Text)
            Assert.Equal("", rosso.Text)
        End Using
    End Sub

    ' A line that comes while the port or the window closes opens no error box (one that opens is
    ' closed, so that a failing run still ends).
    <Fact>
    Public Sub ClosingWhileALineComesInShowsNoError()
        Using board As New Board("COM3"), form As Form1 = FormTests.Shown()
            Connect(form, "COM3")
            ' Half a line, so that the program waits for the rest while Chiudi closes the port.
            board.Send("23#4", "")
            Threading.Thread.Sleep(500)
            FormTests.Click(form, "bChiudi")
            board.Send("80#Arduino")
            Assert.False(FormTests.WaitFor(AddressOf FormTests.CloseMessageBox, 1))
        End Using
        Using board As New Board("COM3"), form As Form1 = FormTests.Shown()
            Connect(form, "COM3")
            form.Close()
            board.Send("23#480#Arduino")
            Assert.False(FormTests.WaitFor(AddressOf FormTests.CloseMessageBox, 1))
        End Using
    End Sub
End Class
