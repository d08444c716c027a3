''' <summary>
''' Drives the main window as a user would: it is shown, so its Load sets the defaults, then fields
''' are filled, buttons clicked, Enter pressed and combo boxes changed. Under Mono a MsgBox or a
''' modal dialog is an open Form: a Windows Forms timer hands each one that opens to Answer (which
''' closes it) and keeps it in Seen.
''' </summary>
Public Class MSCTests
    Implements IDisposable

    ''' <summary>
    ''' Each test class instance creates its own window, so no state carries from one test to the
    ''' next.
    ''' </summary>
    Private ReadOnly Main As New MSC
    Private ReadOnly Seen As New List(Of Form)
    ''' <summary>
    ''' Closing is the default answer for every dialog; the Help and About tests replace it with one
    ''' that checks the dialog and presses its OK button.
    ''' </summary>
    Private Answer As Action(Of Form) = Sub(dialog) dialog.Close()
    Private WithEvents Closer As New Timer With {.Interval = 50}
    Private Failure As Exception
    ''' <summary>
    ''' Field initializers run before the constructor body, so this keeps the culture from before
    ''' the switch to invariant, and Dispose puts it back.
    ''' </summary>
    Private ReadOnly Culture As CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' The culture is switched and the timer started before Show, so Load already formats with
    ''' invariant separators and any dialog raised during Load is answered.
    ''' </summary>
    Public Sub New()
        ' Results are formatted with the current culture's separators.
        System.Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Closer.Start()
        Main.Show()
    End Sub

    ''' <summary>
    ''' The timer is disposed first so that no tick runs while the window is being torn down. The
    ''' Failure check comes last, after the culture is restored, so a failed assert still leaves the
    ''' thread clean.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Closer.Dispose()
        Main.Dispose()
        System.Threading.Thread.CurrentThread.CurrentCulture = Culture
        Assert.Null(Failure)
    End Sub

    ''' <summary>
    ''' Answers each new dialog. One still open a tick after its answer, or whose answer failed, is
    ''' closed here so that the test goes on, and Dispose fails the test.
    ''' </summary>
    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        ' The list is copied first because closing a dialog changes Application.OpenForms while it
        ' is being walked. Only visible forms other than the main window count.
        For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(form) form IsNot Main AndAlso form.Visible).ToList()
            ' A dialog already in Seen was answered on an earlier tick, so it is still open a full
            ' interval after its answer.
            If Seen.Contains(dialog) Then
                Failure = New Exception(dialog.Text & " stayed open")
                dialog.Close()
            Else
                Seen.Add(dialog)
                Try
                    Answer(dialog)
                Catch ex As Exception
                    Failure = ex
                    dialog.Close()
                End Try
            End If
        Next
    End Sub

    Private Shared Sub PressEnter(field As Control)
        ' OnKeyPress is Protected, so it is reached by reflection; ChrW(13) is the carriage return
        ' that Enter sends, and the control's KeyPress handlers run as if Enter was typed.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(field, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>The size of one unit, or of one unit a second, in bits.</summary>
    Private Shared Function Bits(unit As String, kilo As Double) As Double
        ' "/sec" is stripped so that rate units such as "kbits/sec" map like size units. Any name
        ' not matched, "MBytes" among them, falls to 8 * kilo * kilo.
        Select Case unit.Replace("/sec", "")
            Case "bits" : Return 1
            Case "Bytes" : Return 8
            Case "kbits" : Return kilo
            Case "kBytes" : Return 8 * kilo
            Case "Mbits" : Return kilo * kilo
            Case Else : Return 8 * kilo * kilo
        End Select
    End Function

    ''' <summary>Checks a shown number against the expected one, to its three shown decimals.</summary>
    Private Shared Sub AssertShown(expected As Double, shown As String, branch As String)
        ' NumberStyles.Number accepts the thousands separators in results such as "24,576".
        Dim value As Double = Double.Parse(shown, NumberStyles.Number, CultureInfo.InvariantCulture)
        ' The absolute bound of 0.0005 covers three-decimal rounding. For large results the
        ' relative bound wins, e.g. 67108864000 allows about 0.067.
        Assert.True(Math.Abs(value - expected) <= Math.Max(0.0005, expected * 0.000000001), $"{branch}: {shown}, expected {expected}")
    End Sub

    ''' <summary>Chooses each notation in turn and runs check with it and the size of its kilo.</summary>
    Private Sub UnderEachNotation(check As Action(Of String, Double))
        For Each notation As String In Main.NotationTCB.Items
            Main.NotationTCB.Text = notation
            ' The last four characters of "'kilo' is 1024" are "1024", which becomes 1024.
            check(notation, CDbl(notation.Substring(notation.Length - 4)))
        Next
    End Sub

    <Fact>
    Public Sub StartShowsTheSizeConverterWithDefaultsAndNoPrompt()
        Assert.Empty(Seen)
        Assert.True(Main.SizeConverter.Visible)
        Assert.False(Main.DurationtoMediaSize.Visible Or Main.MediaSizetoDuration.Visible Or Main.DataRate.Visible)
        Assert.Equal("Media Size Converter", Main.ComboBox2.Text)
        Assert.Equal("'kilo' is 1024", Main.NotationTCB.Text)
        Assert.Equal("Bytes > bits", Main.ComboBox1.Text)
        Assert.Equal({"kbits/sec", "kbits/sec", "MBytes", "kbits/sec"}, {Main.DataRateCB.Text, Main.DataRateCB2.Text, Main.UnitCB.Text, Main.D2DRCB.Text})
    End Sub

    <Fact>
    Public Sub SelectCalculatorShowsOnlyItsGroupBox()
        Dim groups As GroupBox() = {Main.SizeConverter, Main.DurationtoMediaSize, Main.MediaSizetoDuration, Main.DataRate}
        For Each calculator As String In {"Data Rate Calculator", "Media Size to Duration Calculator", "Duration to Media Size Calculator", "Media Size Converter"}
            Main.ComboBox2.Text = calculator
            ' Exactly one group may be visible, and its Text must equal the name chosen. The order
            ' starts away from the default, so each assignment changes the selection.
            Assert.Equal({calculator}, groups.Where(Function(group) group.Visible).Select(Function(group) group.Text))
        Next
    End Sub

    <Fact>
    Public Sub SizeConverterConvertsOnClickEnterAndUnitChange()
        Main.FileSizeCTB.Text = "3"
        Main.MSCButton.PerformClick()
        ' 3 Bytes × 8 = 24 bits.
        Assert.Equal("24", Main.FSCResultTB.Text)
        Assert.Equal("bits", Main.Label18.Text)
        Main.ComboBox1.Text = "MBytes > kbits"
        ' Changing the pair alone recalculates: 3 × 1024 × 1024 × 8 / 1024 = 24576 kbits.
        Assert.Equal("24,576", Main.FSCResultTB.Text)
        Assert.Equal("kilobits", Main.Label18.Text)
        Main.NotationTCB.Text = "'kilo' is 1000"
        PressEnter(Main.FileSizeCTB)
        ' Under kilo 1000: 3 × 1000 × 1000 × 8 / 1000 = 24000.
        Assert.Equal("24,000", Main.FSCResultTB.Text)
        Main.FileSizeCTB.Text = "1"
        Main.NotationTCB.Text = "'kilo' is 1024"
        Main.ComboBox1.Text = "Bytes > kbits"
        ' 1 Byte is 8/1024 = 0.0078125 kbits, shown rounded to 0.008.
        Assert.Equal("0.008", Main.FSCResultTB.Text)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub SizeConverterGivesEveryUnitPairUnderBothNotations()
        ' 8000 × 1024 × 1024 is large enough that even bits > MBytes gives 1000 under 1024 and
        ' 1048.576 under 1000, far above the tolerance.
        Main.FileSizeCTB.Text = "8388608000"
        UnderEachNotation(
            Sub(notation, kilo)
                For Each pair As String In Main.ComboBox1.Items
                    Main.ComboBox1.Text = pair
                    Dim units As String() = pair.Split({" > "}, StringSplitOptions.None)
                    AssertShown(8388608000 * Bits(units(0), kilo) / Bits(units(1), kilo), Main.FSCResultTB.Text, notation & " " & pair)
                Next
            End Sub)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub DurationToSizeGivesTheSizeOnEnter()
        Main.ComboBox2.Text = "Duration to Media Size Calculator"
        Main.DurationTB.Text = "00:10:00"
        Main.DataRateTB.Text = "128"
        PressEnter(Main.DataRateTB)
        ' 600 s × 128 kbits = 76800 kbits; 76800 × 1024 / (8 × 1024 × 1024) = 9.375 MBytes.
        Assert.Equal("9.375", Main.FSCResultsTB.Text)
        Main.NotationTCB.Text = "'kilo' is 1000"
        Main.DMSCButton.PerformClick()
        ' Under kilo 1000: 76800 × 1000 / 8000000 = 9.6, shown with three decimals.
        Assert.Equal("9.600", Main.FSCResultsTB.Text)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub DurationToSizeGivesEveryUnitPairUnderBothNotations()
        Main.ComboBox2.Text = "Duration to Media Size Calculator"
        Main.DurationTB.Text = "00:10:00"
        Main.DataRateTB.Text = "1048576"
        UnderEachNotation(
            Sub(notation, kilo)
                For Each rate As String In Main.DataRateCB.Items
                    Main.DataRateCB.Text = rate
                    For Each unit As String In Main.UnitCB.Items
                        Main.UnitCB.Text = unit
                        ' 00:10:00 gives the factor 600 seconds; the rate is converted to bits and
                        ' divided by the size of the target unit.
                        AssertShown(600 * 1048576 * Bits(rate, kilo) / Bits(unit, kilo), Main.FSCResultsTB.Text, $"{notation} {rate} > {unit}")
                    Next
                Next
            End Sub)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub SizeToDurationGivesTheDurationOnEnter()
        Main.ComboBox2.Text = "Media Size to Duration Calculator"
        Main.FilesizeTB.Text = "700"
        Main.TextBox2.Text = "128"
        Main.DataRateCB2.Text = "kBytes/sec"
        ' Choosing the rate unit alone recalculates: 700 × 1024 / 128 = 5600 s = 01:33:20.
        Assert.Equal("01:33:20", Main.TextBox3.Text)
        ' The result is cleared so that the Enter run below must write it again.
        Main.TextBox3.Text = ""
        PressEnter(Main.FilesizeTB)
        Assert.Equal("01:33:20", Main.TextBox3.Text)
        ' A rate with a fraction counts in full: 3 MBytes at 1.5 Mbits/sec take 16 seconds.
        Main.FilesizeTB.Text = "3"
        Main.TextBox2.Text = "1.5"
        Main.DataRateCB2.Text = "Mbits/sec"
        ' 3 × 8 × 1024 × 1024 = 25165824 bits over 1.5 × 1048576 = 1572864 bits/sec is 16.
        Assert.Equal("00:00:16", Main.TextBox3.Text)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub SizeToDurationGivesEveryRateUnitUnderBothNotations()
        Main.ComboBox2.Text = "Media Size to Duration Calculator"
        Main.FilesizeTB.Text = "700"
        Main.TextBox2.Text = "128"
        UnderEachNotation(
            Sub(notation, kilo)
                For Each rate As String In Main.DataRateCB2.Items
                    Main.DataRateCB2.Text = rate
                    ' Whole seconds: the part of a second is dropped.
                    Dim expected As Long = Math.Floor(700 * Bits("MBytes", kilo) / Bits(rate, kilo) / 128)
                    ' Hours are not capped at 24: at 128 bits/sec under 1024 the result is
                    ' 45875200 seconds, or 12743 hours.
                    Dim parts As Long() = Main.TextBox3.Text.Split(":"c).Select(Function(part) CLng(part)).ToArray()
                    ' Minutes and seconds must each stay below 60, so the three fields add back to
                    ' exactly the expected seconds.
                    Assert.True(parts(1) < 60 And parts(2) < 60, Main.TextBox3.Text)
                    Assert.Equal(expected, parts(0) * 3600 + parts(1) * 60 + parts(2))
                Next
            End Sub)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub DataRateGivesTheRateOnClick()
        Main.ComboBox2.Text = "Data Rate Calculator"
        Main.FS2DRTextBox.Text = "700"
        Main.Duration2DRMTB.Text = "01:33:20"
        Main.D2DRCB.Text = "kBytes/sec"
        Main.DRCButton.PerformClick()
        ' 01:33:20 is 5600 s; 700 MBytes / 5600 = 0.125 MBytes/sec = 128 kBytes/sec.
        Assert.Equal("128", Main.DRTB.Text)
        Main.D2DRCB.Text = "kbits/sec"
        ' 128 kBytes × 8 = 1024 kbits, shown with a thousands separator.
        Assert.Equal("1,024", Main.DRTB.Text)
        Main.NotationTCB.Text = "'kilo' is 1000"
        Main.D2DRCB.Text = "kBytes/sec"
        ' Under kilo 1000: 0.125 × 1000 = 125.
        Assert.Equal("125", Main.DRTB.Text)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub DataRateGivesEveryRateUnitUnderBothNotations()
        Main.ComboBox2.Text = "Data Rate Calculator"
        Main.FS2DRTextBox.Text = "700"
        Main.Duration2DRMTB.Text = "01:33:20"
        UnderEachNotation(
            Sub(notation, kilo)
                For Each rate As String In Main.D2DRCB.Items
                    Main.D2DRCB.Text = rate
                    ' 700 / 5600 is the rate in MBytes per second, converted to the chosen unit.
                    AssertShown(700 / 5600 * Bits("MBytes", kilo) / Bits(rate, kilo), Main.DRTB.Text, notation & " " & rate)
                Next
            End Sub)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub ViewHelpShowsItsSectionsAndOkClosesIt()
        Answer = Sub(dialog)
                     Dim help = DirectCast(dialog, HelpMSC)
                     ' Only the first two characters of each label are checked, so the numbering
                     ' of the sections is fixed but their wording is not.
                     Assert.Equal({"1.", "2.", "3.", "4."}, {help.Label1, help.Label2, help.Label3, help.Label4}.Select(Function(label) label.Text.Substring(0, 2)))
                     Assert.Equal(Drawing.Color.Red, help.Label5.ForeColor)
                     Assert.Contains("'kilo = 1024'", help.Label5.Text)
                     help.Button1.PerformClick()
                 End Sub
        ' The tick that answers the dialog runs inside this click, so the help dialog has already
        ' been checked and closed when it returns.
        Main.MSCalculatorHelpToolStripMenuItem.PerformClick()
        ' Assert.Single also yields the one dialog seen, and pressing OK must have hidden it.
        Assert.False(Assert.Single(Seen).Visible)
    End Sub

    <Fact>
    Public Sub AboutShowsTheAssemblyDescriptionAndOkClosesIt()
        ' The expected text is read from the assembly attribute, so the check follows whatever
        ' description is built in.
        Dim description As String = GetType(MSC).Assembly.GetCustomAttribute(Of AssemblyDescriptionAttribute)().Description
        Answer = Sub(dialog)
                     Dim about = DirectCast(dialog, AboutBoxMSC)
                     Assert.Equal("About MS Calculator", about.Text)
                     Assert.Equal("Media Size / Duration / Data Rate Calculator", about.LabelProductName.Text)
                     Assert.StartsWith("Version 1.", about.LabelVersion.Text)
                     Assert.Equal(description, about.TextBox.Text)
                     about.OKButton.PerformClick()
                 End Sub
        Main.AboutMSCalculatorToolStripMenuItem.PerformClick()
        Assert.False(Assert.Single(Seen).Visible)
        ' A non-empty description keeps the equality in the answer from passing on two empty
        ' strings.
        Assert.NotEmpty(description)
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        ' Exit must hide the main window; Dispose still releases it afterwards.
        Main.ExitToolStripMenuItem.PerformClick()
        Assert.False(Main.Visible)
    End Sub

    ''' <summary>Runs the calculation after bad input and checks that one prompt came and the result stayed.</summary>
    Private Sub AssertPrompt(calculate As Action, result As TextBox)
        Dim before As String = result.Text
        ' Clearing Seen drops earlier dialogs, so Assert.Single counts only the prompt raised by
        ' this calculation.
        Seen.Clear()
        calculate()
        Assert.Single(Seen)
        Assert.Equal(before, result.Text)
    End Sub

    <Fact>
    Public Sub BadInputBringsUpThePromptAndKeepsTheResult()
        Main.FileSizeCTB.Text = "3"
        Main.MSCButton.PerformClick()
        Main.FileSizeCTB.Text = ""
        AssertPrompt(AddressOf Main.MSCButton.PerformClick, Main.FSCResultTB)
        Main.FileSizeCTB.Text = "a3"
        AssertPrompt(Sub() PressEnter(Main.FileSizeCTB), Main.FSCResultTB)
        ' Neither an empty field nor "a3" replaces the 24 from the first valid run.
        Assert.Equal("24", Main.FSCResultTB.Text)

        Main.ComboBox2.Text = "Duration to Media Size Calculator"
        Main.DurationTB.Text = "00:10:00"
        Main.DataRateTB.Text = "128"
        Main.DMSCButton.PerformClick()
        ' A duration without its separators must be refused.
        Main.DurationTB.Text = "0010"
        AssertPrompt(AddressOf Main.DMSCButton.PerformClick, Main.FSCResultsTB)
        Main.DurationTB.Text = "00:10:00"
        Main.DataRateTB.Text = "x"
        ' A change of the unit box also recalculates, so bad rate text brings up the prompt there
        ' too.
        AssertPrompt(Sub() Main.UnitCB.Text = "kBytes", Main.FSCResultsTB)
        ' 9.375 is still the result of the valid run before the bad input.
        Assert.Equal("9.375", Main.FSCResultsTB.Text)

        Main.ComboBox2.Text = "Media Size to Duration Calculator"
        Main.FilesizeTB.Text = "700"
        Main.TextBox2.Text = "128"
        Main.DataRateCB2.Text = "kBytes/sec"
        ' The rate is cleared only after a valid run, so TextBox3 holds 01:33:20 to be kept.
        Main.TextBox2.Text = ""
        AssertPrompt(AddressOf Main.MSDCButton.PerformClick, Main.TextBox3)
        Main.TextBox2.Text = "128"
        Main.FilesizeTB.Text = "a"
        AssertPrompt(AddressOf Main.MSDCButton.PerformClick, Main.TextBox3)
        ' A zero rate brings up the error message of the failed division.
        Main.FilesizeTB.Text = "700"
        Main.TextBox2.Text = "0"
        AssertPrompt(AddressOf Main.MSDCButton.PerformClick, Main.TextBox3)
        Assert.Equal("01:33:20", Main.TextBox3.Text)

        Main.ComboBox2.Text = "Data Rate Calculator"
        Main.FS2DRTextBox.Text = "700"
        Main.Duration2DRMTB.Text = "01:33:20"
        ' The default rate unit is kbits/sec, so this valid run leaves 1,024 in DRTB.
        Main.DRCButton.PerformClick()
        Main.Duration2DRMTB.Text = "0133"
        AssertPrompt(AddressOf Main.DRCButton.PerformClick, Main.DRTB)
        Main.Duration2DRMTB.Text = "01:33:20"
        Main.FS2DRTextBox.Text = "b"
        AssertPrompt(AddressOf Main.DRCButton.PerformClick, Main.DRTB)
        ' A zero duration brings up the error message of the failed division.
        Main.FS2DRTextBox.Text = "700"
        Main.Duration2DRMTB.Text = "00:00:00"
        AssertPrompt(AddressOf Main.DRCButton.PerformClick, Main.DRTB)
        ' All three refused runs left the 1,024 from the valid click.
        Assert.Equal("1,024", Main.DRTB.Text)
    End Sub
End Class
