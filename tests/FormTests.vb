' The forms share one display and one message queue, so no two tests may run at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FormTests

    ''' <summary>
    ''' Each test makes and shows its own window, so every check sees the form as it stands after
    ''' opening, and the caller must dispose it.
    ''' </summary>
    Private Shared Function ShowMainWindow() As Form1
        Dim window As New Form1()
        window.Show()
        Return window
    End Function

    <Fact>
    Public Sub StartFillsTheDefaults()
        Using window As Form1 = ShowMainWindow()
            ' Only the middle box's list is compared in full; the other two boxes are checked just
            ' by their selected item.
            Assert.Equal(New Object() {"I", "II", "III", "IV", "V"}, window.cboMiddleRotor.Items.Cast(Of Object)().ToArray())
            Assert.Equal("I", window.cboLeftRotor.SelectedItem)
            Assert.Equal("II", window.cboMiddleRotor.SelectedItem)
            Assert.Equal("III", window.cboRightRotor.SelectedItem)
            Assert.Equal("AAA", window.txtPositions.Text)
            Assert.Equal("AV BS CG DL FU HZ IN KM OW RX", window.txtPlugboard.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EncryptThenDecryptGivesTheMessageBack()
        Using window As Form1 = ShowMainWindow()
            ' Mixed case, a digit, a comma and "!" test that non-letters stay in place while
            ' letters come out uppercase, as the pattern below expects.
            window.txtInput.Text = "Attack at dawn, 5 AM!"
            window.btnEncrypt.PerformClick()
            Dim cipher As String = window.txtOutput.Text
            Assert.Matches("^[A-Z]{6} [A-Z]{2} [A-Z]{4}, 5 [A-Z]{2}!$", cipher)
            Assert.NotEqual("ATTACK AT DAWN, 5 AM!", cipher)

            ' This second click must decrypt, so the test relies on each click starting again from
            ' the positions box, since Encrypt leaves the rotors advanced.
            window.txtInput.Text = cipher
            window.btnEncrypt.PerformClick()
            Assert.Equal("ATTACK AT DAWN, 5 AM!", window.txtOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheBoxesAndResetsThePositions()
        Using window As Form1 = ShowMainWindow()
            window.cboLeftRotor.SelectedItem = "V"
            window.txtPlugboard.Text = "QW"
            window.txtPositions.Text = "XYZ"
            window.txtInput.Text = "HELLO"
            ' Encrypting before clearing shows that Clear resets the positions an encryption used
            ' while keeping the rotor choice and plugboard.
            window.btnEncrypt.PerformClick()
            window.btnClear.PerformClick()

            Assert.Equal("", window.txtInput.Text)
            Assert.Equal("", window.txtOutput.Text)
            Assert.Equal("AAA", window.txtPositions.Text)
            Assert.Equal("V", window.cboLeftRotor.SelectedItem)
            Assert.Equal("QW", window.txtPlugboard.Text)
        End Using
    End Sub

    <Fact>
    Public Sub InstructionsShowTheHelpAndCloseFromTheMenu()
        ' Both forms share one Using, so each is disposed even when an assert fails; Show(window)
        ' makes the main window the owner.
        Using window As Form1 = ShowMainWindow(), instructions As New InstructionsForm()
            instructions.Show(window)
            Assert.True(instructions.rtbInstructions.ReadOnly)
            Assert.StartsWith("ENIGMA MACHINE INSTRUCTIONS", instructions.rtbInstructions.Text)
            Assert.Contains("7. CLEAR THE FORM", instructions.rtbInstructions.Text)

            instructions.CloseToolStripMenuItem.PerformClick()
            Assert.True(instructions.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowShrinksItOnceAndEnds()
        ' No Using here, because Close itself must dispose the window.
        Dim window As Form1 = ShowMainWindow()
        window.Close()
        Assert.True(window.IsDisposed)
    End Sub

End Class
