Public Class Form1
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Arrays to hold the name of each rotor
        cboLeftRotor.Items.AddRange(New Object() {"I", "II", "III", "IV", "V"})
        cboMiddleRotor.Items.AddRange(New Object() {"I", "II", "III", "IV", "V"})
        cboRightRotor.Items.AddRange(New Object() {"I", "II", "III", "IV", "V"})

        'Default settings for rotors displayed in each combo box
        cboLeftRotor.SelectedItem = "I"
        cboMiddleRotor.SelectedItem = "II"
        cboRightRotor.SelectedItem = "III"

        'Set default settings for the plugboard & rotor
        txtPositions.Text = "AAA"
        txtPlugboard.Text = "AV BS CG DL FU HZ IN KM OW RX"

        'Force settings to occur
        txtPositions.CharacterCasing = CharacterCasing.Upper
        txtPlugboard.CharacterCasing = CharacterCasing.Upper
        txtPositions.MaxLength = 3
    End Sub

    Private Sub btnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncrypt.Click
        Dim enigma As EnigmaMachine

        Try
            ' MaxLength limits the field to three characters, so this only catches shorter text.
            If txtPositions.Text.Length <> 3 Then ' ensure positions contains 3 letters
                MessageBox.Show("Rotor positions must contain three letters, such as AAA.")
            Else     ' create new EnigmaMachine object and perform encryption
                ' A new machine per click, so each run starts from the settings in the fields.
                enigma = New EnigmaMachine()
                ' Text typed into a combo box that matches no item leaves SelectedItem as Nothing,
                ' and the Catch below shows the resulting error.
                enigma.SetRotors(cboLeftRotor.SelectedItem.ToString(), cboMiddleRotor.SelectedItem.ToString(), cboRightRotor.SelectedItem.ToString())
                enigma.SetPositions(txtPositions.Text.ToUpper())
                enigma.SetPlugboard(txtPlugboard.Text)
                txtOutput.Text = enigma.Encrypt(txtInput.Text)
            End If
        Catch errorValue As Exception
            MessageBox.Show(errorValue.Message, "Enigma Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtInput.Clear()
        txtOutput.Clear()
        ' Rotors and plugboard keep their settings.
        txtPositions.Text = "AAA"
    End Sub

    'Close Animation. Shrinks window
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Application.Exit below raises FormClosing again; under Mono a second Exit would recurse.
        If e.CloseReason = CloseReason.ApplicationExitCall Then Return
        Try
            ' Top moves 30 per pass and the loop ends once it passes the bottom of the screen;
            ' starting at a Top of 300 on a 1080-high screen, that takes 27 passes.
            Do
                Me.Top += 30
                Me.Left += 30
                Me.Width -= 60
                Me.Height -= 60
                Me.Refresh()
                System.Threading.Thread.Sleep(10)
            Loop Until Me.Top > Screen.PrimaryScreen.Bounds.Height
        Catch ex As Exception

        End Try
        ' Exit ends the whole application once the shrink loop finishes.
        Application.Exit()
    End Sub


    Private Sub InstructionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles InstructionsToolStripMenuItem.Click
        Dim instructions As New InstructionsForm
        ' Modal, so this form waits until the instructions close.
        instructions.ShowDialog(Me)
    End Sub
End Class
