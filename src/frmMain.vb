''' <summary>
''' Converts one colour's three channel values between hexadecimal and decimal. The two radio
''' buttons pick the direction and set how many characters each input box accepts. The calculate
''' button reads the three input boxes and writes to the three result boxes in the same order. The
''' menu items and link clear the boxes, open other windows, or hand a mailto or web address to the
''' system.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Application.Exit closes every open form, including help and info windows opened from the
    ''' menu.
    ''' </summary>
    Private Sub mnuIExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIExit.Click
        Application.Exit()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The form starts in hex mode. The limits below are also set directly, so they apply
        ' whether or not this assignment raises CheckedChanged.
        rdbHex.Checked = True

        txtOne.MaxLength = 2
        txtTwo.MaxLength = 2
        txtThree.MaxLength = 2

    End Sub

    Private Sub cmdCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculate.Click

        If rdbHex.Checked = True Then

            ' Each box must hold hexadecimal digits, so "FF" gives 255. Convert.ToInt32 throws on
            ' empty or non-hex text, and the error is shown as in the RGB branch.
            Try
                ' Results are decimal text, so "1A" gives 26.
                txtROne.Text = Convert.ToInt32(txtOne.Text, 16)
                txtRTwo.Text = Convert.ToInt32(txtTwo.Text, 16)
                txtRThree.Text = Convert.ToInt32(txtThree.Text, 16)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is ArgumentException
                MessageBox.Show("The value is not hexadecimal!", "Hexadecimal error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtOne.Clear()
                txtTwo.Clear()
                txtThree.Clear()
            End Try

        Else

            ' Each box must hold a whole number from 0 to 255. And evaluates all three tests, with no
            ' short-circuit.
            If Byte.TryParse(txtOne.Text, Nothing) And Byte.TryParse(txtTwo.Text, Nothing) And Byte.TryParse(txtThree.Text, Nothing) Then

                ' Two hex digits a channel, so 10 gives "0A".
                txtROne.Text = Hex(txtOne.Text).PadLeft(2, "0"c)
                txtRTwo.Text = Hex(txtTwo.Text).PadLeft(2, "0"c)
                txtRThree.Text = Hex(txtThree.Text).PadLeft(2, "0"c)

            Else
                ' This runs for blank, negative, fractional or too-large text such as "256",
                ' because Byte.TryParse accepts only 0 to 255.
                MessageBox.Show("The value is not numeric!", "Numeric error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                txtOne.Clear()
                txtTwo.Clear()
                txtThree.Clear()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Each click creates a new non-modal window, so repeated clicks open several copies.
    ''' </summary>
    Private Sub mnuICVCHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICVCHelp.Click

        Dim cVCHelp As New frmCVCHelp

        cVCHelp.Show()

    End Sub

    Private Sub mnuIContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIContact.Click

        ' Process.Start passes the mailto address to the system's default mail handler.
        System.Diagnostics.Process.Start("mailto:info@calmeno.example?subject=Colour Value Converter")

    End Sub

    Private Sub mnuIInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIInfo.Click

        Dim frmInfo As New frmInfo

        frmInfo.Show()

    End Sub

    Private Sub rdbRGB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbRGB.CheckedChanged

        ' Three characters fit the largest decimal channel, 255.
        txtOne.MaxLength = 3
        txtTwo.MaxLength = 3
        txtThree.MaxLength = 3

    End Sub

    Private Sub rdbHex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbHex.CheckedChanged

        ' Two characters span hex 00 to FF.
        txtOne.MaxLength = 2
        txtTwo.MaxLength = 2
        txtThree.MaxLength = 2

    End Sub

    Private Sub mnuIClearValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIClearValue.Click

        ' Clears both inputs and results but leaves the selected mode unchanged.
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
