Public Class EnigmaMachineTests

    Private Shared Function Encrypt(positions As String, plugboard As String, text As String) As String
        Dim enigma As New EnigmaMachine()
        enigma.SetRotors("I", "II", "III")
        enigma.SetPositions(positions)
        enigma.SetPlugboard(plugboard)
        Return enigma.Encrypt(text)
    End Function

    <Fact>
    Public Sub RotorsStepBeforeEachLetterAndTheReflectorSendsItBack()
        Assert.Equal("BDZGO", Encrypt("AAA", "", "AAAAA"))
    End Sub

    <Fact>
    Public Sub MiddleRotorDoubleSteps()
        ' From ADU the rotors move to ADV, AEW and then BFX: the middle rotor steps twice in a row.
        Dim expected As String = Encrypt("ADU", "", "A") & Encrypt("ADV", "", "A") & Encrypt("BFW", "", "A")
        Assert.Equal(expected, Encrypt("ADU", "", "AAA"))
    End Sub

    <Fact>
    Public Sub PlugboardSwapsPairsAndIsResetOnEachCall()
        ' At AAA with no pairs, A enciphers to B; with A and C swapped, C takes A's path.
        Assert.Equal("B", Encrypt("AAA", "AC", "C"))

        Dim enigma As New EnigmaMachine()
        enigma.SetPositions("AAA")
        enigma.SetPlugboard("AC")
        enigma.SetPlugboard("DE")
        Assert.Equal("B", enigma.Encrypt("A"))
    End Sub

    <Fact>
    Public Sub BadSettingsAndLettersAreRefused()
        Dim enigma As New EnigmaMachine()
        Assert.Equal("Positions must contain exactly three letters.", Assert.Throws(Of Exception)(Sub() enigma.SetPositions("AB")).Message)
        Assert.Equal("Invalid plugboard pair: ABC", Assert.Throws(Of Exception)(Sub() enigma.SetPlugboard("AB ABC")).Message)
        Assert.Equal("Only A-Z characters are supported.", Assert.Throws(Of Exception)(Function() enigma.Encrypt("Ä")).Message)
        Assert.Equal("Unknown rotor: VI", Assert.Throws(Of Exception)(Sub() enigma.SetRotors("I", "VI", "III")).Message)
    End Sub

End Class
