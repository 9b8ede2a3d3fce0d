Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub mnuIExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIExit.Click
        Application.Exit()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The designer sets MaxLength to 3, so hex mode narrows it to 2.
        rdbHex.Checked = True

        txtOne.MaxLength = 2
        txtTwo.MaxLength = 2
        txtThree.MaxLength = 2

    End Sub

    Private Sub cmdCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculate.Click

        If rdbHex.Checked = True Then

            ' Each box must hold hexadecimal digits, so "FF" gives 255. Convert.ToInt32 throws on
            ' empty or non-hex text.
            txtROne.Text = Int(Convert.ToInt32(txtOne.Text, 16))
            txtRTwo.Text = Int(Convert.ToInt32(txtTwo.Text, 16))
            txtRThree.Text = Int(Convert.ToInt32(txtThree.Text, 16))

        Else

            ' IsNumeric guards the decimal branch only. And evaluates all three tests, with no
            ' short-circuit.
            If IsNumeric(txtOne.Text) And IsNumeric(txtTwo.Text) And IsNumeric(txtThree.Text) Then

                ' Hex adds no leading zero and sets no range limit, so 10 gives "A" and 300 gives
                ' "12C".
                txtROne.Text = Hex(txtOne.Text)
                txtRTwo.Text = Hex(txtTwo.Text)
                txtRThree.Text = Hex(txtThree.Text)

            Else
                MessageBox.Show("The value is not numeric!", "Numeric error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                ' Only the inputs are cleared, so the results keep their previous values.
                txtOne.Clear()
                txtTwo.Clear()
                txtThree.Clear()

            End If

        End If

    End Sub

    Private Sub mnuICVCHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICVCHelp.Click

        ' Each click opens a new modeless window.
        Dim cVCHelp As New frmCVCHelp

        cVCHelp.Show()

    End Sub

    Private Sub mnuIContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIContact.Click

        System.Diagnostics.Process.Start("mailto:info@calmeno.example?subject=Colour Value Converter")

    End Sub

    Private Sub mnuIInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIInfo.Click

        Dim frmInfo As New frmInfo

        frmInfo.Show()

    End Sub

    Private Sub rdbRGB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbRGB.CheckedChanged

        ' Three digits cover decimal channels up to 255.
        txtOne.MaxLength = 3
        txtTwo.MaxLength = 3
        txtThree.MaxLength = 3

    End Sub

    Private Sub rdbHex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbHex.CheckedChanged

        txtOne.MaxLength = 2
        txtTwo.MaxLength = "2"
        txtThree.MaxLength = 2

    End Sub

    Private Sub mnuIClearValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIClearValue.Click

        txtOne.Clear()
        txtTwo.Clear()
        txtThree.Clear()
        txtROne.Clear()
        txtRTwo.Clear()
        txtRThree.Clear()

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        System.Diagnostics.Process.Start("http://www.calmeno.example")

    End Sub

End Class
