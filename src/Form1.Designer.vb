<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.txtOutput = New System.Windows.Forms.TextBox()
        Me.txtPositions = New System.Windows.Forms.TextBox()
        Me.cboLeftRotor = New System.Windows.Forms.ComboBox()
        Me.cboMiddleRotor = New System.Windows.Forms.ComboBox()
        Me.cboRightRotor = New System.Windows.Forms.ComboBox()
        Me.txtPlugboard = New System.Windows.Forms.TextBox()
        Me.btnEncrypt = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.InFoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstructionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtInput
        '
        Me.txtInput.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInput.Location = New System.Drawing.Point(202, 37)
        Me.txtInput.Multiline = True
        Me.txtInput.Name = "txtInput"
        Me.txtInput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInput.Size = New System.Drawing.Size(192, 215)
        Me.txtInput.TabIndex = 1
        '
        'txtOutput
        '
        Me.txtOutput.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutput.Location = New System.Drawing.Point(410, 37)
        Me.txtOutput.Multiline = True
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOutput.Size = New System.Drawing.Size(180, 215)
        Me.txtOutput.TabIndex = 2
        '
        'txtPositions
        '
        Me.txtPositions.Location = New System.Drawing.Point(12, 64)
        Me.txtPositions.Name = "txtPositions"
        Me.txtPositions.Size = New System.Drawing.Size(116, 20)
        Me.txtPositions.TabIndex = 3
        Me.txtPositions.Text = "AAA"
        Me.txtPositions.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboLeftRotor
        '
        Me.cboLeftRotor.FormattingEnabled = True
        Me.cboLeftRotor.Location = New System.Drawing.Point(12, 90)
        Me.cboLeftRotor.Name = "cboLeftRotor"
        Me.cboLeftRotor.Size = New System.Drawing.Size(117, 22)
        Me.cboLeftRotor.TabIndex = 4
        Me.cboLeftRotor.Text = "I"
        '
        'cboMiddleRotor
        '
        Me.cboMiddleRotor.FormattingEnabled = True
        Me.cboMiddleRotor.Location = New System.Drawing.Point(10, 118)
        Me.cboMiddleRotor.Name = "cboMiddleRotor"
        Me.cboMiddleRotor.Size = New System.Drawing.Size(117, 22)
        Me.cboMiddleRotor.TabIndex = 5
        Me.cboMiddleRotor.Text = "II"
        '
        'cboRightRotor
        '
        Me.cboRightRotor.FormattingEnabled = True
        Me.cboRightRotor.Location = New System.Drawing.Point(11, 146)
        Me.cboRightRotor.Name = "cboRightRotor"
        Me.cboRightRotor.Size = New System.Drawing.Size(117, 22)
        Me.cboRightRotor.TabIndex = 6
        Me.cboRightRotor.Text = "III"
        '
        'txtPlugboard
        '
        Me.txtPlugboard.Location = New System.Drawing.Point(9, 38)
        Me.txtPlugboard.Name = "txtPlugboard"
        Me.txtPlugboard.Size = New System.Drawing.Size(187, 20)
        Me.txtPlugboard.TabIndex = 7
        Me.txtPlugboard.Text = "AV BS CG DL FU HZ IN KM OW RX"
        Me.txtPlugboard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnEncrypt
        '
        Me.btnEncrypt.Location = New System.Drawing.Point(9, 174)
        Me.btnEncrypt.Name = "btnEncrypt"
        Me.btnEncrypt.Size = New System.Drawing.Size(118, 23)
        Me.btnEncrypt.TabIndex = 8
        Me.btnEncrypt.Text = "Encrypt / Decrypt"
        Me.btnEncrypt.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(23, 205)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(71, 23)
        Me.btnClear.TabIndex = 9
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InFoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(615, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'InFoToolStripMenuItem
        '
        Me.InFoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstructionsToolStripMenuItem})
        Me.InFoToolStripMenuItem.Name = "InFoToolStripMenuItem"
        Me.InFoToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.InFoToolStripMenuItem.Text = "InFo"
        '
        'InstructionsToolStripMenuItem
        '
        Me.InstructionsToolStripMenuItem.Name = "InstructionsToolStripMenuItem"
        Me.InstructionsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.InstructionsToolStripMenuItem.Text = "Instructions"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(615, 269)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnEncrypt)
        Me.Controls.Add(Me.txtPlugboard)
        Me.Controls.Add(Me.cboRightRotor)
        Me.Controls.Add(Me.cboMiddleRotor)
        Me.Controls.Add(Me.cboLeftRotor)
        Me.Controls.Add(Me.txtPositions)
        Me.Controls.Add(Me.txtOutput)
        Me.Controls.Add(Me.txtInput)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EnigmaMachine"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents txtOutput As System.Windows.Forms.TextBox
    Friend WithEvents txtPositions As System.Windows.Forms.TextBox
    Friend WithEvents cboLeftRotor As System.Windows.Forms.ComboBox
    Friend WithEvents cboMiddleRotor As System.Windows.Forms.ComboBox
    Friend WithEvents cboRightRotor As System.Windows.Forms.ComboBox
    Friend WithEvents txtPlugboard As System.Windows.Forms.TextBox
    Friend WithEvents btnEncrypt As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents InFoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstructionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
