Imports Colour_Value_Converter

' Each test builds frmMain as the program's start does, opens it and works it through its own controls.
Public Class frmMainTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test starts with its own
    ''' frmMain.
    ''' </summary>
    Private ReadOnly form As New frmMain

    Public Sub New()
        ' The form is shown first because PerformClick does nothing on a control that cannot be
        ' selected, and a control on a hidden form cannot be.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The list of open forms is copied before the loop, because closing a form takes it out of
        ' OpenForms. This also closes any help, info or message windows that the test left open.
        For Each opened In Application.OpenForms.Cast(Of Form)().ToArray()
            opened.Close()
        Next
    End Sub

    Private Function Box(ByVal name As String) As TextBox
        ' The search goes into nested containers and takes the first match. A name with no match
        ' throws instead of returning Nothing.
        Return CType(form.Controls.Find(name, True)(0), TextBox)
    End Function

    Private Function Texts(ByVal ParamArray names() As String) As String()
        ' The texts come back in the order the names were given, so they can be compared with an
        ' expected array.
        Return Array.ConvertAll(names, Function(name) Box(name).Text)
    End Function

    Private Sub Click(ByVal name As String)
        ' The control is declared as Object so the call is late-bound. Button and RadioButton each
        ' declare their own PerformClick, and no shared type has it.
        Dim button As Object = form.Controls.Find(name, True)(0)
        button.PerformClick()
    End Sub

    Private Sub Calculate(ByVal one As String, ByVal two As String, ByVal three As String)
        Box("txtOne").Text = one
        Box("txtTwo").Text = two
        Box("txtThree").Text = three
        Click("cmdCalculate")
    End Sub

    Private Sub ClickMenu(ByVal menu As String, ByVal item As String)
        ' Menus and items are matched on their exact caption. First throws if no caption matches.
        Dim top = form.Menu.MenuItems.Cast(Of MenuItem)().First(Function(m) m.Text = menu)
        top.MenuItems.Cast(Of MenuItem)().First(Function(m) m.Text = item).PerformClick()
    End Sub

    ' The README's test command runs the tests behind stubs/open-address, which records each address it
    ' is started for in the file that OPENED_ADDRESSES names.
    Private Shared Sub AssertOpens(ByVal address As String, ByVal open As Action)
        Dim record = Environment.GetEnvironmentVariable("OPENED_ADDRESSES")
        ' The record is deleted first, so only addresses opened during this call are read back.
        IO.File.Delete(record)
        open()
        Dim opened() As String = {}
        ' The address is written by another process at some later point. The loop polls up to 100
        ' times, 100 ms apart, so it waits about ten seconds at most, and it stops at the first
        ' non-empty read.
        For tries = 1 To 100
            If IO.File.Exists(record) Then opened = IO.File.ReadAllLines(record)
            If opened.Length > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The record must hold exactly one line equal to the address. A second open, or any other
        ' address, fails the test.
        Assert.Equal({address}, opened)
    End Sub

    <Fact>
    Public Sub OpensInHexadecimalMode()
        Assert.True(CType(form.Controls.Find("rdbHex", True)(0), RadioButton).Checked)
        Assert.Equal(2, Box("txtOne").MaxLength)
    End Sub

    <Fact>
    Public Sub ConvertsHexadecimalToDecimal()
        ' As hexadecimal, FF is 255, 80 is 128 and 0A is 10.
        Calculate("FF", "80", "0A")
        Assert.Equal({"255", "128", "10"}, Texts("txtROne", "txtRTwo", "txtRThree"))
    End Sub

    <Fact>
    Public Sub ConvertsRgbToHexadecimal()
        Click("rdbRGB")
        Calculate("255", "128", "10")
        ' The results are padded to two digits, so 10 becomes 0A and not A.
        Assert.Equal({"FF", "80", "0A"}, Texts("txtROne", "txtRTwo", "txtRThree"))
    End Sub

    ' A message box is modal, so a timer reads and closes it while the click waits.
    Private Shared Function MessageShownBy(ByVal action As Action) As String
        Dim shown As String = Nothing
        ' A Windows Forms timer ticks on the UI thread through the message loop. The modal box
        ' keeps that loop running while action is blocked.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text.EndsWith(" error"))
                                   If box Is Nothing Then Return
                                   timer.Stop()
                                   ' Mono's message box keeps its text in this field.
                                   shown = box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                   box.Close()
                               End Sub
        timer.Start()
        action()
        ' If no error box appeared, the result stays Nothing and the caller's assertion fails.
        Return shown
    End Function

    <Fact>
    Public Sub InputThatIsNotANumberShowsTheErrorAndClearsOnlyTheInputs()
        ' An empty input counts as not hexadecimal, just as an input containing G does.
        Assert.Equal("Hexadecimal error: The value is not hexadecimal!", MessageShownBy(Sub() Calculate("", "80", "0A")))
        Assert.Equal("Hexadecimal error: The value is not hexadecimal!", MessageShownBy(Sub() Calculate("FF", "G1", "0A")))
        Assert.Equal({"", "", ""}, Texts("txtOne", "txtTwo", "txtThree"))
        Click("rdbRGB")
        Calculate("255", "128", "10")
        Assert.Equal("Numeric error: The value is not numeric!", MessageShownBy(Sub() Calculate("1", "x1", "3")))
        Assert.Equal({"", "", ""}, Texts("txtOne", "txtTwo", "txtThree"))
        ' A failed calculation leaves the earlier results in place.
        Assert.Equal({"FF", "80", "0A"}, Texts("txtROne", "txtRTwo", "txtRThree"))
    End Sub

    <Fact>
    Public Sub InputTypeSetsHowManyCharactersTheInputsTake()
        Click("rdbRGB")
        ' RGB inputs take three digits, enough for 255, while hexadecimal inputs take two.
        Assert.Equal({3, 3, 3}, {Box("txtOne").MaxLength, Box("txtTwo").MaxLength, Box("txtThree").MaxLength})
        Click("rdbHex")
        Assert.Equal({2, 2, 2}, {Box("txtOne").MaxLength, Box("txtTwo").MaxLength, Box("txtThree").MaxLength})
    End Sub

    <Fact>
    Public Sub ClearValueEmptiesAllSixBoxes()
        Calculate("FF", "80", "0A")
        ClickMenu("File", "Clear Value")
        Assert.Equal({"", "", "", "", "", ""}, Texts("txtOne", "txtTwo", "txtThree", "txtROne", "txtRTwo", "txtRThree"))
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Dim timedOut = False
        Dim clickExit As New Timer With {.Interval = 100}
        Dim giveUp As New Timer With {.Interval = 5000}
        AddHandler clickExit.Tick, Sub()
                                       clickExit.Stop()
                                       ClickMenu("File", "Exit")
                                   End Sub
        AddHandler giveUp.Tick, Sub()
                                    giveUp.Stop()
                                    timedOut = True
                                    form.Close()
                                End Sub
        clickExit.Start()
        giveUp.Start()
        ' Run returns only when the form closes. Exit is clicked from inside the loop, and the
        ' five-second timer closes the form so that a broken Exit fails the test instead of
        ' hanging it.
        Application.Run(form)
        giveUp.Stop()
        Assert.False(timedOut)
    End Sub

    <Fact>
    Public Sub HelpOpensOneMoreHelpWindowEachClick()
        ' The count is taken relative to the starting number, so the test does not assume that no
        ' help window is already open.
        Dim before = Application.OpenForms.OfType(Of frmCVCHelp)().Count()
        ClickMenu("Help", "Colour Value Converter Help")
        Assert.Equal(before + 1, Application.OpenForms.OfType(Of frmCVCHelp)().Count())
    End Sub

    <Fact>
    Public Sub InfoOpensTheInfoWindow()
        Dim before = Application.OpenForms.OfType(Of frmInfo)().Count()
        ClickMenu("Help", "Info")
        Assert.Equal(before + 1, Application.OpenForms.OfType(Of frmInfo)().Count())
    End Sub

    <Fact>
    Public Sub ContactOpensAMailToTheMaker()
        ' The whole string must match, including the subject part.
        AssertOpens("mailto:info@calmeno.example?subject=Colour Value Converter", Sub() ClickMenu("Help", "Contact"))
    End Sub

    <Fact>
    Public Sub LinkOpensTheMakersSite()
        Dim link = CType(form.Controls.Find("LinkLabel1", True)(0), LinkLabel)
        ' A click on the link's text raises LinkClicked through OnLinkClicked.
        Dim onLinkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The first link in the label's Links collection is the one clicked.
        AssertOpens("http://www.calmeno.example", Sub() onLinkClicked.Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))}))
    End Sub

End Class
