' Opens a serial port picked from COM1 to COM10, reads newline-ended lines from the device on the
' port's event thread and passes each to ElaboraDatiLetti on the UI thread through MD and
' BeginInvoke. Lines naming Arduino are split on '#' into the temperature and brightness labels.
' The two switch buttons toggle the D12 and D13 strings and send both as "D12#D13"; Chiudi sends
' "OFF#OFF" before closing. The lConnessione text doubles as the connection flag.
Option Strict On
Public Class Form1

    ''' <summary>
    ''' Hold the last state sent for each output, as the literal "ON" or "OFF" that goes on the
    ''' wire.
    ''' </summary>
    Private D12 As String = "OFF"
    Private D13 As String = "OFF"
    ''' <summary>
    ''' BeginInvoke with this delegate moves label updates off the serial event thread, where
    ''' controls must not be touched.
    ''' </summary>
    Private MD As MioDelegato = AddressOf ElaboraDatiLetti
    Private WithEvents Porta As New IO.Ports.SerialPort

    Private Delegate Sub MioDelegato(ByVal s As String)

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Impostiamo colore scritta connessione
        lConnessione.ForeColor = Color.Red
        lConnessione.Text = "Non connesso"

    End Sub

    Private Sub comboPorteSeriali_DropDown(sender As Object, e As System.EventArgs) Handles comboPorteSeriali.DropDown
        Dim nomePorta As String
        ' The list is rebuilt each time it opens, with ten fixed names whether or not those ports
        ' exist, so a missing one only fails at Open.
        comboPorteSeriali.Items.Clear()
        For i As Integer = 1 To 10
            nomePorta = "COM" + i.ToString
            comboPorteSeriali.Items.Add(nomePorta)
        Next
    End Sub

    Private Sub comboPorteSeriali_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles comboPorteSeriali.KeyPress
        e.Handled = True
    End Sub

    Private Sub bConnetti_Click(sender As Object, e As System.EventArgs) Handles bConnetti.Click
        If comboPorteSeriali.Text = "" Then
            MessageBox.Show("Selezionare la porta", "Attenzione")
            Exit Sub
        End If
        ' The port name cannot change while the port is open: a second click leaves it as it is.
        If Porta.IsOpen Then Exit Sub
        Porta.PortName = comboPorteSeriali.Text
        'E come baudRate lasciamo quello predefinito di 9600 !
        Try
            Porta.Open()
        Catch ex As Exception
            MessageBox.Show("La porta non esiste oppure è occupata", "Attenzione")
            lConnessione.ForeColor = Color.Red
            lConnessione.Text = "Non connesso"
            comboPorteSeriali.Text = ""
            Exit Sub
        End Try
        lConnessione.ForeColor = Color.Blue
        lConnessione.Text = "Connesso con la Porta "
        ' With COM3 the label reads "Connesso con la Porta COM3 a 9600 baud".
        lConnessione.Text += Porta.PortName + " a " + Porta.BaudRate.ToString + " baud"
        ' The handler is attached only after a successful Open, and a repeat click stops at the
        ' IsOpen check, so it is not added twice.
        AddHandler Porta.DataReceived, AddressOf Porta_DataReceived
    End Sub

    Sub Porta_DataReceived(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs)
        Dim dato As String = ""
        Try
            If Porta.IsOpen Then
                ' ReadLine blocks until the line ending arrives, so each call hands on one whole
                ' line.
                dato = Porta.ReadLine
                BeginInvoke(MD, New Object() {dato})

            End If
        Catch ex As Exception
            ' A read cut short by Chiudi, or a window already closed, is no error.
            If Not Porta.IsOpen OrElse Not IsHandleCreated Then Exit Sub
            MessageBox.Show(ex.ToString, "Attenzione")
            Application.Restart()
        End Try
    End Sub

    Private Sub ElaboraDatiLetti(ByVal s As String)
        ' A line such as "23.5#410#Arduino" shows "23.5" as temperature and "410" as brightness;
        ' any further fields are ignored.
        If s.Contains("Arduino") Then
            Dim Valori() As String
            Valori = s.Split("#"c)
            lArduino.Text = "Comunicazione con Arduino Ok"
            ' After the first valid line, the port choice stays locked.
            bConnetti.Enabled = False
            comboPorteSeriali.Enabled = False
            lTemperatura.Text = Valori(0)
            lLuminosità.Text = Valori(1)

        Else
            lArduino.Text = "Nessuna comunicazione con Arduino"

        End If
    End Sub
    Private Sub bChiudi_Click(sender As System.Object, e As System.EventArgs) Handles bChiudi.Click
        'Prima di terminare l'applicazione, spegniamo le luci, svuotiamo le scritte e chiudiamo la porta seriale
        If lConnessione.Text = "Non connesso" Then
            ' Nothing was opened, so there is nothing to switch off.
            Application.Exit()
            Exit Sub
        End If
        ' Uses the same format as the switch messages, so both outputs go off; it must be written
        ' before Close.
        Porta.Write("OFF#OFF")
        lD12.BackColor = Color.White
        lD13.BackColor = Color.White
        lLedVerde.Text = ""
        lLedRosso.Text = ""
        Porta.Close()
        Application.Exit()
    End Sub

    Private Sub SwitchD12_Click(sender As Object, e As System.EventArgs) Handles SwitchD12.Click
        ' The label decides here; it reads "Non connesso" only before a successful Open.
        If lConnessione.Text = "Non connesso" Then
            MessageBox.Show("Arduino non connesso", "Attenzione")
            Exit Sub
        End If
        If Porta.IsOpen = True Then
            If D12 = "OFF" Then
                D12 = "ON"
                lD12.BackColor = Color.Green
                lLedVerde.Text = "Led verde ON"
            Else
                D12 = "OFF"
                lD12.BackColor = Color.White
                lLedVerde.Text = "Led verde OFF"
            End If
            ' Both states go out together: with D12 ON and D13 OFF it sends "ON#OFF", with no line
            ' ending added.
            Porta.Write(D12 + "#" + D13)

        End If
    End Sub

    Private Sub SwitchD13_Click(sender As Object, e As System.EventArgs) Handles SwitchD13.Click
        If lConnessione.Text = "Non connesso" Then
            MessageBox.Show("Arduino non connesso", "Attenzione")
            Exit Sub
        End If
        If Porta.IsOpen = True Then
            If D13 = "OFF" Then
                D13 = "ON"
                lD13.BackColor = Color.Red
                lLedRosso.Text = "Led rosso ON"
            Else
                D13 = "OFF"
                lD13.BackColor = Color.White
                lLedRosso.Text = "Led rosso OFF"
            End If
            Porta.Write(D12 + "#" + D13)

        End If
    End Sub
End Class
