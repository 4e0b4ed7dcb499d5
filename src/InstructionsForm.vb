''' <summary>
''' Shows a read-only help window explaining how to drive the Enigma-style encryption screen. When
''' the form loads, it sets up the window and the rich text box, then fills the box with one string
''' built by GetInstructions. The text is fixed prose: nothing is read from the machine, the
''' settings or any other form, so it must be edited by hand whenever the main screen's behaviour
''' changes. The Close menu item is the form's only handler beyond Load.
''' </summary>
Public Class InstructionsForm
    Private Sub InstructionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form setup
        Me.Text = "How to Use the Enigma Machine"
        ' CenterParent centres the window over its owner when it is opened with ShowDialog. A
        ' plain Show does not apply it. ShowDialog centres before Load runs, so the designer sets
        ' it too.
        Me.StartPosition = FormStartPosition.CenterParent
        ' Hiding both caption buttons leaves only Close in the title bar. These two lines do not
        ' stop the user from resizing the window by its border.
        Me.MinimizeBox = False
        Me.MaximizeBox = False

        ' RichTextBox setup
        rtbInstructions.ReadOnly = True
        rtbInstructions.Multiline = True
        ' Vertical only: with WordWrap on, long lines wrap at the box edge, so a horizontal bar is
        ' never needed.
        rtbInstructions.ScrollBars = RichTextBoxScrollBars.Vertical
        rtbInstructions.WordWrap = True
        ' Fixed colours, rather than system colours, make the help look the same under any Windows
        ' colour scheme.
        rtbInstructions.BackColor = Drawing.Color.White
        rtbInstructions.ForeColor = Drawing.Color.Black
        rtbInstructions.Font = New Drawing.Font("Microsoft Sans Serif", 10, Drawing.FontStyle.Regular)

        ' Populate with instructions
        rtbInstructions.Text = GetInstructions()
    End Sub

    ''' <summary>
    ''' Builds the whole help text by appending to one string. Each &amp;= creates a new string,
    ''' which costs little for a few dozen fixed lines. A line ending in vbCrLf &amp; vbCrLf leaves
    ''' a blank line after it, which separates paragraphs and sections.
    ''' </summary>
    Private Function GetInstructions() As String
        Dim instructions As String = ""

        ' Top-level headings are underlined with "=" and the numbered sections with "-". The
        ' underline lengths are typed by hand, so they need updating when a heading is renamed.
        instructions &= "ENIGMA MACHINE INSTRUCTIONS" & vbCrLf
        instructions &= "============================" & vbCrLf & vbCrLf


        instructions &= "1. ENTER YOUR MESSAGE" & vbCrLf
        instructions &= "---------------------" & vbCrLf
        instructions &= "Type the message that you want to encrypt into the Input box." & vbCrLf & vbCrLf
        ' The wording is hedged because this form cannot see how the machine class treats
        ' non-letters. It only describes that behaviour and does not enforce it.
        instructions &= "Depending on the EnigmaMachine class, spaces, numbers, and punctuation may either be ignored or processed." & vbCrLf & vbCrLf

        instructions &= "2. SELECT THE ROTORS" & vbCrLf
        instructions &= "--------------------" & vbCrLf
        instructions &= "The application has three rotor positions:" & vbCrLf & vbCrLf

        instructions &= "Left Rotor:" & vbCrLf
        instructions &= "This is the first rotor in the machine." & vbCrLf & vbCrLf

        instructions &= "Middle Rotor:" & vbCrLf
        instructions &= "This is the second rotor in the machine." & vbCrLf & vbCrLf

        instructions &= "Right Rotor:" & vbCrLf
        instructions &= "This is the third rotor in the machine." & vbCrLf & vbCrLf

        instructions &= "The order of the rotors is important. For example:" & vbCrLf
        instructions &= "   Left I, Middle II, Right III" & vbCrLf & vbCrLf

        instructions &= "is different from:" & vbCrLf
        instructions &= "   Left III, Middle II, Right I" & vbCrLf & vbCrLf

        instructions &= "Changing the rotor order changes the encryption result." & vbCrLf & vbCrLf

        instructions &= "3. SET THE ROTOR POSITIONS" & vbCrLf
        instructions &= "--------------------------" & vbCrLf
        ' Only a description: this form checks nothing, and the rule about three letters is
        ' applied, if anywhere, by the screen that reads the Positions box.
        instructions &= "Enter exactly three letters in the Positions box." & vbCrLf & vbCrLf

        instructions &= "Example:" & vbCrLf
        instructions &= "   AAA" & vbCrLf & vbCrLf

        instructions &= "The three letters represent the starting position of the three rotors:" & vbCrLf & vbCrLf

        instructions &= "First letter:" & vbCrLf
        instructions &= "Starting position of the left rotor." & vbCrLf & vbCrLf

        instructions &= "Second letter:" & vbCrLf
        instructions &= "Starting position of the middle rotor." & vbCrLf & vbCrLf

        instructions &= "Third letter:" & vbCrLf
        instructions &= "Starting position of the right rotor." & vbCrLf & vbCrLf

        instructions &= "For example, the position ABC means:" & vbCrLf
        instructions &= "   Left rotor starts at A" & vbCrLf
        instructions &= "   Middle rotor starts at B" & vbCrLf
        instructions &= "   Right rotor starts at C" & vbCrLf & vbCrLf

        instructions &= "The starting positions are part of the encryption key. The same rotor settings and positions must be used to decrypt the message." & vbCrLf & vbCrLf

        instructions &= "4. USE THE PLUGBOARD" & vbCrLf
        instructions &= "--------------------" & vbCrLf
        ' Each pair swaps both ways, so with AV an input A becomes V and an input V becomes A.
        instructions &= "The plugboard swaps pairs of letters before the signal enters the rotors and after the signal returns from the rotors." & vbCrLf & vbCrLf

        instructions &= "Enter pairs of letters separated by spaces." & vbCrLf & vbCrLf

        instructions &= "Example:" & vbCrLf
        instructions &= "   AV BS CG DL FU HZ IN KM OW RX" & vbCrLf & vbCrLf

        instructions &= "This means:" & vbCrLf
        instructions &= "   A is swapped with V" & vbCrLf
        instructions &= "   B is swapped with S" & vbCrLf
        instructions &= "   C is swapped with G" & vbCrLf
        instructions &= "   D is swapped with L" & vbCrLf
        instructions &= "   F is swapped with U" & vbCrLf
        instructions &= "   H is swapped with Z" & vbCrLf
        instructions &= "   I is swapped with N" & vbCrLf
        instructions &= "   K is swapped with M" & vbCrLf
        instructions &= "   O is swapped with W" & vbCrLf
        instructions &= "   R is swapped with X" & vbCrLf & vbCrLf

        ' In AB AC, A would need two partners. The example that follows shows this case.
        instructions &= "A letter should not appear in more than one pair." & vbCrLf & vbCrLf

        instructions &= "Valid example:" & vbCrLf
        instructions &= "   AB CD EF GH" & vbCrLf & vbCrLf

        instructions &= "Invalid example:" & vbCrLf
        instructions &= "   AB AC" & vbCrLf & vbCrLf
        instructions &= "The second example is invalid because the letter A is used in both pairs." & vbCrLf & vbCrLf

        instructions &= "Letters that are not connected to another letter normally pass through the plugboard unchanged." & vbCrLf & vbCrLf

        instructions &= "5. ENCRYPT THE MESSAGE" & vbCrLf
        instructions &= "----------------------" & vbCrLf
        ' The five steps below describe the main form's Encrypt button in that order. Reword them
        ' if that handler changes.
        instructions &= "After entering the message and selecting the settings, click the Encrypt button." & vbCrLf & vbCrLf

        instructions &= "The program will:" & vbCrLf
        instructions &= "   1. Read the selected rotors." & vbCrLf
        instructions &= "   2. Set the rotor starting positions." & vbCrLf
        instructions &= "   3. Configure the plugboard." & vbCrLf
        instructions &= "   4. Encrypt the input message." & vbCrLf
        instructions &= "   5. Display the result in the Output box." & vbCrLf & vbCrLf

        instructions &= "6. DECRYPT A MESSAGE" & vbCrLf
        instructions &= "--------------------" & vbCrLf
        instructions &= "To decrypt a message, use the same settings that were used when the message was encrypted." & vbCrLf & vbCrLf

        instructions &= "You must use the same:" & vbCrLf
        instructions &= "   - Left rotor" & vbCrLf
        instructions &= "   - Middle rotor" & vbCrLf
        instructions &= "   - Right rotor" & vbCrLf
        instructions &= "   - Rotor positions" & vbCrLf
        instructions &= "   - Plugboard pairs" & vbCrLf & vbCrLf

        ' This advice depends on one button doing both jobs. With identical settings, running the
        ' ciphertext through Encrypt is described as giving back the message.
        instructions &= "Enter the encrypted message into the Input box and click Encrypt again." & vbCrLf & vbCrLf

        instructions &= "An Enigma-style machine normally uses the same process for encryption and decryption." & vbCrLf & vbCrLf

        instructions &= "7. CLEAR THE FORM" & vbCrLf
        instructions &= "-----------------" & vbCrLf
        instructions &= "Click the Clear button to remove the input and output text." & vbCrLf
        ' The reset to AAA happens on the main form, not here, so this sentence must follow any
        ' change there.
        instructions &= "The rotor positions will also be reset to AAA." & vbCrLf & vbCrLf

        instructions &= "IMPORTANT" & vbCrLf
        instructions &= "=========" & vbCrLf
        instructions &= "The rotor order, rotor positions, and plugboard settings are required to decrypt a message. Keep these settings safe." & vbCrLf & vbCrLf
        ' The closing credit lines are appended like the rest of the text. The last of them ends
        ' with a single line break.
        instructions &= "This App and was generated by Duck.AI " & vbCrLf
        instructions &= "I just put it all together." & vbCrLf
        instructions &= "No Copyright © 30/09/2026 Jordan Blake No Rights Reserved" & vbCrLf

        Return instructions
    End Function

    ''' <summary>
    ''' Close on a form opened with ShowDialog only hides it and returns DialogResult.Cancel,
    ''' leaving the caller to dispose it. On a form opened with Show, Close also disposes it.
    ''' </summary>
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object,
                                         ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
