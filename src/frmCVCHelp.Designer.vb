Option Strict On
Option Explicit On

Partial Class frmCVCHelp
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblHelp As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblHelp = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblHelp
        '
        Me.lblHelp.Location = New System.Drawing.Point(8, 8)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(368, 136)
        Me.lblHelp.TabIndex = 0
        Me.lblHelp.Text = "1. Choose the input type: Hexadecimal or RGB." & vbCrLf & _
            "2. Type the three colour channels: two hexadecimal digits each (00 to FF), " & _
            "or a decimal number of up to three digits (0 to 255)." & vbCrLf & _
            "3. Press Calculate." & vbCrLf & _
            "4. Read the converted channels beside ""Your value:""." & vbCrLf & vbCrLf & _
            "File > Clear Value empties the boxes."
        '
        'frmCVCHelp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(384, 152)
        Me.Controls.Add(Me.lblHelp)
        Me.Name = "frmCVCHelp"
        Me.Text = "Colour Value Converter Help"
        Me.ResumeLayout(False)

    End Sub
End Class
