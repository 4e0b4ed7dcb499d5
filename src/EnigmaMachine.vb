''' <summary>
''' Simulates a three-rotor letter cipher: each letter goes through the plugboard, then the right,
''' middle and left rotors, then the reflector table, then back through the rotors in reverse and
''' the plugboard again. StepRotors advances the rotors before every letter, so a repeated letter
''' comes out differently as positions change. Each Rotor keeps forward and inverse lookup tables
''' plus a position that offsets every lookup. SetRotors builds rotors at position 0, so
''' SetPositions must follow it. Characters that are not letters are copied unchanged and do not
''' step the rotors.
''' </summary>
Public Class EnigmaMachine

    Private LeftRotor As Rotor
    Private MiddleRotor As Rotor
    Private RightRotor As Rotor
    Private Reflector As String = "YRUHQSLDPXNGOKMIEBFZCWVJAT"
    ''' <summary>
    ''' Maps an index to its swapped partner, and identity means unplugged; each pair is stored both
    ''' ways so the same table serves on the way in and out.
    ''' </summary>
    Private Plugboard(25) As Integer

    Public Sub New()

        For i As Integer = 0 To 25
            Plugboard(i) = i
        Next

        LeftRotor = New Rotor("EKMFLGDQVZNTOWYHXUSPAIBRCJ", "Q")
        MiddleRotor = New Rotor("AJDKSIRUXBLHWTMCQGZNPYFVOE", "E")
        RightRotor = New Rotor("BDFHJLCPRTXVZNYEIWGAKMUSQO", "V")

    End Sub

    Public Sub SetRotors(ByVal leftName As String,
                         ByVal middleName As String,
                         ByVal rightName As String)

        LeftRotor = CreateRotor(leftName)
        MiddleRotor = CreateRotor(middleName)
        RightRotor = CreateRotor(rightName)

    End Sub

    Private Function CreateRotor(ByVal rotorName As String) As Rotor

        Select Case rotorName.ToUpper()

            Case "I"
                Return New Rotor("EKMFLGDQVZNTOWYHXUSPAIBRCJ", "Q")
            Case "II"
                Return New Rotor("AJDKSIRUXBLHWTMCQGZNPYFVOE", "E")
            Case "III"
                Return New Rotor("BDFHJLCPRTXVZNYEIWGAKMUSQO", "V")
            Case "IV"
                Return New Rotor("ESOVPZJAYQUIRHXLNFTGKDCMWB", "J")
            Case "V"
                Return New Rotor("VZBRGITYUPSDNHLXAWMJQOFECK", "Z")
            Case Else
                Throw New Exception("Unknown rotor: " & rotorName)

        End Select

    End Function

    Public Sub SetPositions(ByVal positions As String)

        If positions Is Nothing OrElse positions.Length <> 3 Then
            Throw New Exception("Positions must contain exactly three letters.")
        End If

        LeftRotor.Position = CharToNumber(positions(0))
        MiddleRotor.Position = CharToNumber(positions(1))
        RightRotor.Position = CharToNumber(positions(2))

    End Sub

    Public Sub SetPlugboard(ByVal pairs As String)

        ' Resetting first means each call replaces all earlier pairs instead of adding to them.
        For i As Integer = 0 To 25
            Plugboard(i) = i
        Next

        If String.IsNullOrEmpty(pairs) Then
            Return
        End If

        Dim pair As String
        Dim p1 As Integer
        Dim p2 As Integer
        ' Space, comma or semicolon separate pairs, and empty pieces are dropped, so "ab,,cd"
        ' yields two pairs.
        Dim parts() As String = pairs.ToUpper().Split(New Char() {" "c, ","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)

        For Each pair In parts
            If pair.Length <> 2 Then
                Throw New Exception("Invalid plugboard pair: " & pair)
            End If

            p1 = CharToNumber(pair(0))
            p2 = CharToNumber(pair(1))
            ' A letter already wired to another letter would break the swap both ways.
            If (Plugboard(p1) <> p1 AndAlso Plugboard(p1) <> p2) OrElse (Plugboard(p2) <> p2 AndAlso Plugboard(p2) <> p1) Then
                Throw New Exception("Invalid plugboard pair: " & pair)
            End If
            ' A repeated pair such as "AB AB" passes the check and rewrites the same values; "AA"
            ' leaves A unplugged.
            Plugboard(p1) = p2
            Plugboard(p2) = p1
        Next

    End Sub

    Public Function Encrypt(ByVal text As String) As String

        Dim result As New Text.StringBuilder()

        For Each character As Char In text

            If Char.IsLetter(character) Then

                ' Stepping comes before enciphering, so from AAA the first letter is enciphered at
                ' AAB.
                StepRotors()

                ' Char.IsLetter also accepts letters outside A-Z, which CharToNumber then rejects
                ' with an exception.
                Dim index As Integer = CharToNumber(Char.ToUpper(character))

                index = Plugboard(index)
                index = RightRotor.Forward(index)
                index = MiddleRotor.Forward(index)
                index = LeftRotor.Forward(index)

                index = CharToNumber(Reflector(index))

                index = LeftRotor.Reverse(index)
                index = MiddleRotor.Reverse(index)
                index = RightRotor.Reverse(index)
                index = Plugboard(index)

                result.Append(NumberToChar(index))

            Else
                result.Append(character)
            End If

        Next

        Return result.ToString()

    End Function

    Private Sub StepRotors()

        ' A middle rotor at its notch steps together with the left one. Trace from ADU: the right
        ' rotor alone moves to ADV; at V it carries the middle rotor to AEW; E is the middle
        ' notch, giving BFX, so the middle rotor moves twice in a row.
        If MiddleRotor.IsAtNotch() Then
            LeftRotor.StepRotor()
            MiddleRotor.StepRotor()
        ElseIf RightRotor.IsAtNotch() Then
            MiddleRotor.StepRotor()
        End If

        RightRotor.StepRotor()

    End Sub

    Private Function CharToNumber(ByVal character As Char) As Integer

        ' Subtracting 65 maps A..Z to 0..25 after upper-casing.
        Dim number As Integer = AscW(Char.ToUpper(character)) - 65

        If number < 0 OrElse number > 25 Then
            Throw New Exception("Only A-Z characters are supported.")
        End If

        Return number

    End Function

    Private Function NumberToChar(ByVal value As Integer) As Char
        ' No range check, so callers must pass 0..25.
        Return ChrW(65 + value)
    End Function

End Class
''' <summary>
''' Holds one wheel's wiring as an index table and its inverse, plus the notch and current position.
''' </summary>
Public Class Rotor

    Private Wiring(25) As Integer
    Private ReverseWiring(25) As Integer
    Private Notch As Integer
    Public Property Position As Integer

    Public Sub New(ByVal wiringText As String,
                   ByVal notchLetter As String)

        For i As Integer = 0 To 25
            Wiring(i) = AscW(wiringText(i)) - 65
            ' Building the inverse needs wiringText to be 26 distinct letters from A to Z.
            ReverseWiring(Wiring(i)) = i
        Next

        ' Only the first character of notchLetter counts.
        Notch = AscW(notchLetter(0)) - 65
        Position = 0

    End Sub

    Public Sub StepRotor()
        Position = (Position + 1) Mod 26
    End Sub

    Public Function IsAtNotch() As Boolean
        Return (Position = Notch)
    End Function

    Public Function Forward(ByVal input As Integer) As Integer
        Dim index As Integer = Mod26(input + Position)
        Dim output As Integer = Wiring(index)
        Return Mod26(output - Position)
    End Function

    Public Function Reverse(ByVal input As Integer) As Integer
        Dim index As Integer = Mod26(input + Position)
        Dim output As Integer = ReverseWiring(index)
        Return Mod26(output - Position)
    End Function

    Private Function Mod26(ByVal value As Integer) As Integer
        ' VB Mod keeps the sign of a negative value, so -3 becomes -3, then 23 after adding 26.
        Return ((value Mod 26) + 26) Mod 26
    End Function

End Class
