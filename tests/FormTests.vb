<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Form1 as the program shows it: controls found by name, clicks by PerformClick.
Public Class FormTests

    Friend Shared Function Shown() As Form1
        Dim form As New Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' Closes an open message box titled "Attenzione"; True when there was one.
    Friend Shared Function CloseMessageBox() As Boolean
        Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = "Attenzione")
        box?.Close()
        Return box IsNot Nothing
    End Function

    ' Clicks the named button; a message box that the click opens is closed, and True tells that
    ' one opened.
    Friend Shared Function Click(form As Form, name As String) As Boolean
        Dim seen As Boolean = False
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub() seen = CloseMessageBox() OrElse seen
            timer.Start()
            CType(form.Controls(name), Button).PerformClick()
        End Using
        Return seen
    End Function

    ' Pumps the window's events until the check holds, for ten seconds at most by default.
    Friend Shared Function WaitFor(check As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until check() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return check()
    End Function

    <Fact>
    Public Sub StartShowsNotConnectedInRed()
        Using form As Form1 = Shown()
            Dim label As Control = form.Controls("lConnessione")
            Assert.Equal("Non connesso", label.Text)
            Assert.Equal(Color.Red, label.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub PortListOffersCom1ToCom10AndBlocksTyping()
        Using form As Form1 = Shown()
            Dim combo As ComboBox = CType(form.Controls("comboPorteSeriali"), ComboBox)
            Dim expected As String() = Enumerable.Range(1, 10).Select(Function(i) "COM" & i).ToArray()
            For opening As Integer = 1 To 2
                combo.DroppedDown = True
                Application.DoEvents()
                combo.DroppedDown = False
                Assert.Equal(expected, combo.Items.Cast(Of String)())
            Next
            Dim key As New KeyPressEventArgs("x"c)
            GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(combo, {key})
            Assert.True(key.Handled)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectWithNoPortAsksForOne()
        Using form As Form1 = Shown()
            Assert.True(Click(form, "bConnetti"))
            Assert.Equal("Non connesso", form.Controls("lConnessione").Text)
        End Using
    End Sub
End Class
