Option Strict On
Option Explicit On

Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIExit As System.Windows.Forms.MenuItem
    Friend WithEvents grpInputType As System.Windows.Forms.GroupBox
    Friend WithEvents rdbHex As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRGB As System.Windows.Forms.RadioButton
    Friend WithEvents grpInput As System.Windows.Forms.GroupBox
    Friend WithEvents txtOne As System.Windows.Forms.TextBox
    Friend WithEvents txtTwo As System.Windows.Forms.TextBox
    Friend WithEvents txtThree As System.Windows.Forms.TextBox
    Friend WithEvents grpResult As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCalculate As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRTwo As System.Windows.Forms.TextBox
    Friend WithEvents txtROne As System.Windows.Forms.TextBox
    Friend WithEvents txtRThree As System.Windows.Forms.TextBox
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICVCHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIContact As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIInfo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents mnuIClearValue As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuIClearValue = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuIExit = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuICVCHelp = New System.Windows.Forms.MenuItem
        Me.mnuIContact = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuIInfo = New System.Windows.Forms.MenuItem
        Me.grpInputType = New System.Windows.Forms.GroupBox
        Me.rdbRGB = New System.Windows.Forms.RadioButton
        Me.rdbHex = New System.Windows.Forms.RadioButton
        Me.grpInput = New System.Windows.Forms.GroupBox
        Me.txtTwo = New System.Windows.Forms.TextBox
        Me.txtOne = New System.Windows.Forms.TextBox
        Me.txtThree = New System.Windows.Forms.TextBox
        Me.grpResult = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdCalculate = New System.Windows.Forms.Button
        Me.txtRTwo = New System.Windows.Forms.TextBox
        Me.txtROne = New System.Windows.Forms.TextBox
        Me.txtRThree = New System.Windows.Forms.TextBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.grpInputType.SuspendLayout()
        Me.grpInput.SuspendLayout()
        Me.grpResult.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuIClearValue, Me.MenuItem1, Me.mnuIExit})
        Me.mnuFile.Text = "File"
        '
        'mnuIClearValue
        '
        Me.mnuIClearValue.Index = 0
        Me.mnuIClearValue.Text = "Clear Value"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'mnuIExit
        '
        Me.mnuIExit.Index = 2
        Me.mnuIExit.Text = "Exit"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 1
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuICVCHelp, Me.mnuIContact, Me.MenuItem3, Me.mnuIInfo})
        Me.mnuHelp.Text = "Help"
        '
        'mnuICVCHelp
        '
        Me.mnuICVCHelp.Index = 0
        Me.mnuICVCHelp.Text = "Colour Value Converter Help"
        '
        'mnuIContact
        '
        Me.mnuIContact.Index = 1
        Me.mnuIContact.Text = "Contact"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "-"
        '
        'mnuIInfo
        '
        Me.mnuIInfo.Index = 3
        Me.mnuIInfo.Text = "Info"
        '
        'grpInputType
        '
        Me.grpInputType.Controls.Add(Me.rdbRGB)
        Me.grpInputType.Controls.Add(Me.rdbHex)
        Me.grpInputType.Location = New System.Drawing.Point(8, 8)
        Me.grpInputType.Name = "grpInputType"
        Me.grpInputType.Size = New System.Drawing.Size(128, 80)
        Me.grpInputType.TabIndex = 0
        Me.grpInputType.TabStop = False
        Me.grpInputType.Text = "Input type"
        '
        'rdbRGB
        '
        Me.rdbRGB.Location = New System.Drawing.Point(16, 48)
        Me.rdbRGB.Name = "rdbRGB"
        Me.rdbRGB.Size = New System.Drawing.Size(104, 24)
        Me.rdbRGB.TabIndex = 1
        Me.rdbRGB.Text = "RGB"
        '
        'rdbHex
        '
        Me.rdbHex.Location = New System.Drawing.Point(16, 24)
        Me.rdbHex.Name = "rdbHex"
        Me.rdbHex.Size = New System.Drawing.Size(104, 24)
        Me.rdbHex.TabIndex = 0
        Me.rdbHex.Text = "Hexadecimal"
        '
        'grpInput
        '
        Me.grpInput.Controls.Add(Me.txtTwo)
        Me.grpInput.Controls.Add(Me.txtOne)
        Me.grpInput.Controls.Add(Me.txtThree)
        Me.grpInput.Location = New System.Drawing.Point(144, 8)
        Me.grpInput.Name = "grpInput"
        Me.grpInput.Size = New System.Drawing.Size(184, 80)
        Me.grpInput.TabIndex = 2
        Me.grpInput.TabStop = False
        Me.grpInput.Text = "Input"
        '
        'txtTwo
        '
        Me.txtTwo.Location = New System.Drawing.Point(80, 32)
        Me.txtTwo.MaxLength = 3
        Me.txtTwo.Name = "txtTwo"
        Me.txtTwo.Size = New System.Drawing.Size(32, 20)
        Me.txtTwo.TabIndex = 4
        '
        'txtOne
        '
        Me.txtOne.Location = New System.Drawing.Point(24, 32)
        Me.txtOne.MaxLength = 3
        Me.txtOne.Name = "txtOne"
        Me.txtOne.Size = New System.Drawing.Size(32, 20)
        Me.txtOne.TabIndex = 3
        '
        'txtThree
        '
        Me.txtThree.Location = New System.Drawing.Point(136, 32)
        Me.txtThree.MaxLength = 3
        Me.txtThree.Name = "txtThree"
        Me.txtThree.Size = New System.Drawing.Size(32, 20)
        Me.txtThree.TabIndex = 4
        '
        'grpResult
        '
        Me.grpResult.Controls.Add(Me.Label1)
        Me.grpResult.Controls.Add(Me.cmdCalculate)
        Me.grpResult.Controls.Add(Me.txtRTwo)
        Me.grpResult.Controls.Add(Me.txtROne)
        Me.grpResult.Controls.Add(Me.txtRThree)
        Me.grpResult.Location = New System.Drawing.Point(8, 96)
        Me.grpResult.Name = "grpResult"
        Me.grpResult.Size = New System.Drawing.Size(320, 56)
        Me.grpResult.TabIndex = 3
        Me.grpResult.TabStop = False
        Me.grpResult.Text = "Result"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(96, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Your value:"
        '
        'cmdCalculate
        '
        Me.cmdCalculate.Location = New System.Drawing.Point(16, 24)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.cmdCalculate.Size = New System.Drawing.Size(75, 23)
        Me.cmdCalculate.TabIndex = 0
        Me.cmdCalculate.Text = "Calculate"
        '
        'txtRTwo
        '
        Me.txtRTwo.Location = New System.Drawing.Point(216, 24)
        Me.txtRTwo.MaxLength = 2
        Me.txtRTwo.Name = "txtRTwo"
        Me.txtRTwo.Size = New System.Drawing.Size(32, 20)
        Me.txtRTwo.TabIndex = 7
        '
        'txtROne
        '
        Me.txtROne.Location = New System.Drawing.Point(168, 24)
        Me.txtROne.MaxLength = 2
        Me.txtROne.Name = "txtROne"
        Me.txtROne.Size = New System.Drawing.Size(32, 20)
        Me.txtROne.TabIndex = 5
        '
        'txtRThree
        '
        Me.txtRThree.Location = New System.Drawing.Point(264, 24)
        Me.txtRThree.MaxLength = 2
        Me.txtRThree.Name = "txtRThree"
        Me.txtRThree.Size = New System.Drawing.Size(32, 20)
        Me.txtRThree.TabIndex = 6
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(5, 158)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(74, 13)
        Me.LinkLabel1.TabIndex = 4
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Calmeno.example"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(334, 180)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.grpResult)
        Me.Controls.Add(Me.grpInputType)
        Me.Controls.Add(Me.grpInput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMain"
        Me.Text = "CalmeNo Colour Value Converter 2.0.1.1"
        Me.grpInputType.ResumeLayout(False)
        Me.grpInput.ResumeLayout(False)
        Me.grpInput.PerformLayout()
        Me.grpResult.ResumeLayout(False)
        Me.grpResult.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
