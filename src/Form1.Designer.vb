<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.bChiudi = New System.Windows.Forms.Button
        Me.SwitchD13 = New System.Windows.Forms.Button
        Me.SwitchD12 = New System.Windows.Forms.Button
        Me.bConnetti = New System.Windows.Forms.Button
        Me.comboPorteSeriali = New System.Windows.Forms.ComboBox
        Me.lLuminosità = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.lTemperatura = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.lLedRosso = New System.Windows.Forms.Label
        Me.lLedVerde = New System.Windows.Forms.Label
        Me.lD13 = New System.Windows.Forms.Label
        Me.lD12 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.lArduino = New System.Windows.Forms.Label
        Me.lConnessione = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'bChiudi
        '
        Me.bChiudi.BackColor = System.Drawing.Color.SeaShell
        Me.bChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bChiudi.Location = New System.Drawing.Point(297, 111)
        Me.bChiudi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bChiudi.Name = "bChiudi"
        Me.bChiudi.Size = New System.Drawing.Size(115, 35)
        Me.bChiudi.TabIndex = 16
        Me.bChiudi.Text = "Chiudi"
        Me.bChiudi.UseVisualStyleBackColor = False
        '
        'SwitchD13
        '
        Me.SwitchD13.BackColor = System.Drawing.Color.SeaShell
        Me.SwitchD13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwitchD13.Location = New System.Drawing.Point(733, 133)
        Me.SwitchD13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SwitchD13.Name = "SwitchD13"
        Me.SwitchD13.Size = New System.Drawing.Size(131, 35)
        Me.SwitchD13.TabIndex = 17
        Me.SwitchD13.Text = "Switch D13"
        Me.SwitchD13.UseVisualStyleBackColor = False
        '
        'SwitchD12
        '
        Me.SwitchD12.BackColor = System.Drawing.Color.SeaShell
        Me.SwitchD12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwitchD12.Location = New System.Drawing.Point(594, 133)
        Me.SwitchD12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SwitchD12.Name = "SwitchD12"
        Me.SwitchD12.Size = New System.Drawing.Size(131, 35)
        Me.SwitchD12.TabIndex = 19
        Me.SwitchD12.Text = "Switch D12"
        Me.SwitchD12.UseVisualStyleBackColor = False
        '
        'bConnetti
        '
        Me.bConnetti.BackColor = System.Drawing.Color.SeaShell
        Me.bConnetti.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bConnetti.Location = New System.Drawing.Point(193, 111)
        Me.bConnetti.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bConnetti.Name = "bConnetti"
        Me.bConnetti.Size = New System.Drawing.Size(96, 35)
        Me.bConnetti.TabIndex = 18
        Me.bConnetti.Text = "Connetti"
        Me.bConnetti.UseVisualStyleBackColor = False
        '
        'comboPorteSeriali
        '
        Me.comboPorteSeriali.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboPorteSeriali.FormattingEnabled = True
        Me.comboPorteSeriali.Location = New System.Drawing.Point(42, 111)
        Me.comboPorteSeriali.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.comboPorteSeriali.Name = "comboPorteSeriali"
        Me.comboPorteSeriali.Size = New System.Drawing.Size(131, 28)
        Me.comboPorteSeriali.TabIndex = 15
        '
        'lLuminosità
        '
        Me.lLuminosità.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lLuminosità.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLuminosità.Location = New System.Drawing.Point(733, 73)
        Me.lLuminosità.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lLuminosità.Name = "lLuminosità"
        Me.lLuminosità.Size = New System.Drawing.Size(131, 34)
        Me.lLuminosità.TabIndex = 11
        Me.lLuminosità.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label4
        '
        Me.label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(733, 40)
        Me.label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(131, 34)
        Me.label4.TabIndex = 14
        Me.label4.Text = "Luminosità"
        Me.label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lTemperatura
        '
        Me.lTemperatura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lTemperatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTemperatura.Location = New System.Drawing.Point(594, 73)
        Me.lTemperatura.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lTemperatura.Name = "lTemperatura"
        Me.lTemperatura.Size = New System.Drawing.Size(131, 34)
        Me.lTemperatura.TabIndex = 13
        Me.lTemperatura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label3
        '
        Me.label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(594, 40)
        Me.label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(131, 34)
        Me.label3.TabIndex = 12
        Me.label3.Text = "Temperatura"
        Me.label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lLedRosso
        '
        Me.lLedRosso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lLedRosso.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLedRosso.Location = New System.Drawing.Point(733, 206)
        Me.lLedRosso.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lLedRosso.Name = "lLedRosso"
        Me.lLedRosso.Size = New System.Drawing.Size(131, 34)
        Me.lLedRosso.TabIndex = 6
        Me.lLedRosso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lLedVerde
        '
        Me.lLedVerde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lLedVerde.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLedVerde.Location = New System.Drawing.Point(594, 206)
        Me.lLedVerde.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lLedVerde.Name = "lLedVerde"
        Me.lLedVerde.Size = New System.Drawing.Size(131, 34)
        Me.lLedVerde.TabIndex = 3
        Me.lLedVerde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lD13
        '
        Me.lD13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lD13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lD13.Location = New System.Drawing.Point(733, 173)
        Me.lD13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lD13.Name = "lD13"
        Me.lD13.Size = New System.Drawing.Size(131, 34)
        Me.lD13.TabIndex = 4
        Me.lD13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lD12
        '
        Me.lD12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lD12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lD12.Location = New System.Drawing.Point(594, 173)
        Me.lD12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lD12.Name = "lD12"
        Me.lD12.Size = New System.Drawing.Size(131, 34)
        Me.lD12.TabIndex = 9
        Me.lD12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label2
        '
        Me.label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(42, 72)
        Me.label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(131, 34)
        Me.label2.TabIndex = 10
        Me.label2.Text = "Porta seriale"
        Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lArduino
        '
        Me.lArduino.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lArduino.Location = New System.Drawing.Point(38, 179)
        Me.lArduino.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lArduino.Name = "lArduino"
        Me.lArduino.Size = New System.Drawing.Size(395, 35)
        Me.lArduino.TabIndex = 7
        Me.lArduino.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lConnessione
        '
        Me.lConnessione.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConnessione.Location = New System.Drawing.Point(189, 72)
        Me.lConnessione.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lConnessione.Name = "lConnessione"
        Me.lConnessione.Size = New System.Drawing.Size(395, 35)
        Me.lConnessione.TabIndex = 8
        Me.lConnessione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.DarkRed
        Me.label1.Location = New System.Drawing.Point(38, 21)
        Me.label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(251, 35)
        Me.label1.TabIndex = 5
        Me.label1.Text = "Connessione ad Arduino"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(903, 261)
        Me.Controls.Add(Me.bChiudi)
        Me.Controls.Add(Me.SwitchD13)
        Me.Controls.Add(Me.SwitchD12)
        Me.Controls.Add(Me.bConnetti)
        Me.Controls.Add(Me.comboPorteSeriali)
        Me.Controls.Add(Me.lLuminosità)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.lTemperatura)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.lLedRosso)
        Me.Controls.Add(Me.lLedVerde)
        Me.Controls.Add(Me.lD13)
        Me.Controls.Add(Me.lD12)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.lArduino)
        Me.Controls.Add(Me.lConnessione)
        Me.Controls.Add(Me.label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Arduino e VB.Net: misuratore di temperatura e luminosità  Prof. Luca Rossi "
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents bChiudi As System.Windows.Forms.Button
    Private WithEvents SwitchD13 As System.Windows.Forms.Button
    Private WithEvents SwitchD12 As System.Windows.Forms.Button
    Private WithEvents bConnetti As System.Windows.Forms.Button
    Private WithEvents comboPorteSeriali As System.Windows.Forms.ComboBox
    Private WithEvents lLuminosità As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents lTemperatura As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents lLedRosso As System.Windows.Forms.Label
    Private WithEvents lLedVerde As System.Windows.Forms.Label
    Private WithEvents lD13 As System.Windows.Forms.Label
    Private WithEvents lD12 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents lArduino As System.Windows.Forms.Label
    Private WithEvents lConnessione As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label

End Class
