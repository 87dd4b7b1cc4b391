' Forms on two test threads at once crash the test host under Mono.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test opens its own Form1 through Open and disposes it with Using, so no state carries
''' between tests; the helpers drive the form as a user would and read back its text boxes.
''' </summary>
Public Class Form1Tests

    Private Shared Function Open() As Form1
        Dim f As New Form1
        f.Show()
        ' Pumping pending window messages after Show lets the form finish showing before a test
        ' reads its controls.
        Application.DoEvents()
        Return f
    End Function

    ' Moves the slider as a user does: the value changes and the Scroll event follows.
    Private Shared Sub Slide(f As Form1, value As Integer)
        f.tbarStiffness.Value = value
        ' Setting Value alone does not raise Scroll, and OnScroll is protected, so reflection
        ' calls it to raise Scroll as a drag would.
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.tbarStiffness, {EventArgs.Empty})
    End Sub

    ' Clicks Calculate; a timer closes any message box it shows. Returns how many were closed.
    Private Shared Function Calculate(f As Form1) As Integer
        Dim closed = 0
        ' Ticks run on the UI thread; a modal message box runs its own message loop, so ticks
        ' still fire while PerformClick is blocked inside it.
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each o As Form In Application.OpenForms
                                       ' One form is closed per tick, and Exit For stops iterating
                                       ' OpenForms right after Close changes it; a second box
                                       ' shown later is closed on a later tick.
                                       If Not TypeOf o Is Form1 Then o.Close() : closed += 1 : Exit For
                                   Next
                               End Sub
            t.Start()
            ' PerformClick returns only after the click handler ends, including any modal box, so
            ' closed is final before the timer is disposed.
            f.btnCalculate.PerformClick()
        End Using
        Return closed
    End Function

    Private Shared Function Gains(f As Form1) As String
        ' Single spaces join five boxes, so five empty boxes give four spaces.
        Return String.Join(" ", f.tboxVelProp.Text, f.tboxVelInter.Text, f.tboxPosProp.Text, f.tboxPosInt.Text, f.tboxPosDer.Text)
    End Function

    <Fact>
    Public Sub StartShowsInitialValuesPicturesAndIcon()
        Using f = Open()
            Assert.Equal("0.0", f.tboxInertiaRatio.Text)
            Assert.Equal("2", f.cboxLPFilter.Text)
            Assert.Equal(45, f.tbarStiffness.Value)
            ' The box shows Value divided by 10 with one decimal, so 45 gives "4.5" and 23 gives
            ' "2.3".
            Assert.Equal("4.5", f.tboxSliderValue.Text)
            Assert.False(f.chboxVeloInteg.Checked)
            Assert.False(f.chboxPosDerivative.Checked)
            Assert.Equal(New Size(213, 64), f.PictureBox2.Image.Size)
            Assert.Equal(New Size(238, 187), f.PictureBox1.Image.Size)
            Assert.Equal(32, f.Icon.Width)
        End Using
    End Sub

    <Fact>
    Public Sub SliderValueShownAndTypedTextReplaced()
        Using f = Open()
            Slide(f, 23)
            Assert.Equal("2.3", f.tboxSliderValue.Text)
            f.tboxSliderValue.Text = "9"
            ' Typed text does not stick; the box goes back to the slider's value.
            Assert.Equal("2.3", f.tboxSliderValue.Text)
        End Using
    End Sub

    <Fact>
    Public Sub VelocityIntegralCapsStiffnessAndUncheckRestores()
        Using f = Open()
            f.chboxVeloInteg.Checked = True
            ' Lowering Maximum to 35 clamps the value of 45 down to 35.
            Assert.Equal(35, f.tbarStiffness.Maximum)
            Assert.Equal(35, f.tbarStiffness.Value)
            Assert.Equal("3.5", f.tboxSliderValue.Text)
            f.chboxVeloInteg.Checked = False
            Assert.Equal({5, 60, 45}, {f.tbarStiffness.Minimum, f.tbarStiffness.Maximum, f.tbarStiffness.Value})
            Assert.Equal("4.5", f.tboxSliderValue.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CalculatesGainsForEachOption()
        Using f = Open()
            ' Default inputs show no message box, so zero boxes are closed.
            Assert.Equal(0, Calculate(f))
            Assert.Equal("1854 0 2185 486 0", Gains(f))
            f.chboxPosDerivative.Checked = True
            Calculate(f)
            ' The position derivative changes both position gains and fills the derivative, while
            ' velocity proportional stays 1854.
            Assert.Equal("1854 0 3277 874 3932", Gains(f))
            f.chboxVeloInteg.Checked = True
            Calculate(f)
            Assert.Equal("824", f.tboxVelInter.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BadRatioShowsMessageAndClearsGains()
        Using f = Open()
            For Each ratio In {"", "abc", "20.5", "-1"}
                ' A valid calculation first fills the gains, so the empty result proves the bad
                ' ratio cleared them.
                f.tboxInertiaRatio.Text = "0.0"
                Calculate(f)
                f.tboxInertiaRatio.Text = ratio
                Assert.Equal(1, Calculate(f))
                Assert.Equal("    ", Gains(f))
            Next
            f.tboxInertiaRatio.Text = "5"
            f.tboxInertiaRatio.Focus()
            Application.DoEvents()
            ' Focusing the ratio box clears its text.
            Assert.Equal("", f.tboxInertiaRatio.Text)
        End Using
    End Sub

    ' Pumps the window for a second and a half, gathering what the box shows.
    Private Shared Function Flashes(box As TextBox) As List(Of String)
        Dim seen As New List(Of String)
        Dim until = Now.AddSeconds(1.5)
        While Now < until
            Application.DoEvents()
            If Not seen.Contains(box.Text) Then seen.Add(box.Text)
            Threading.Thread.Sleep(20)
        End While
        Return seen
    End Function

    <Fact>
    Public Sub OutOfRangeGainTurnsRedAndFlashesUntilInRange()
        Using f = Open()
            f.tboxInertiaRatio.Text = "20"
            f.cboxLPFilter.Text = "0"
            Calculate(f)
            Assert.Equal(Color.Red, f.tboxVelProp.ForeColor)
            Assert.StartsWith("Velocity Proportional Gain exceeded", f.tboxErrorMessageVel.Text)
            ' Sorting descending puts the number before the blank; seeing exactly these two values
            ' shows the red box blinking between its gain and blank.
            Assert.Equal({"116781", ""}, Flashes(f.tboxVelProp).OrderByDescending(Function(s) s))
            f.tboxInertiaRatio.Text = "0"
            Slide(f, 60)
            Calculate(f)
            Assert.Equal("", f.tboxErrorMessageVel.Text)
            Assert.Equal(Color.Red, f.tboxPosInt.ForeColor)
            Assert.StartsWith("Position Integral Gain exceeded", f.tboxErrorMessagePos.Text)
            ' Ratio 0 with stiffness 6.0 clears the velocity error but pushes the position
            ' integral gain over its limit.
            Assert.Contains("", Flashes(f.tboxPosInt))
            f.tboxInertiaRatio.Text = "abc"
            Calculate(f)
            ' An invalid ratio stops the blinking, leaving the box blank throughout.
            Assert.Equal({""}, Flashes(f.tboxPosInt))
            Assert.Equal("", f.tboxErrorMessagePos.Text)
            f.tboxInertiaRatio.Text = "0"
            Slide(f, 45)
            Calculate(f)
            Assert.False(f.tmrError.Enabled)
            Assert.Equal("", f.tboxErrorMessagePos.Text)
            ' These gains at stiffness 4.5 differ from the defaults because the filter is still 0.
            Assert.Equal("5561 0 6554 4369 0", Gains(f))
        End Using
    End Sub

    <Fact>
    Public Sub HelpMenuOpensTheHelpFileBesideTheProgram()
        Using f = Open()
            f.UserManualF1ToolStripMenuItem.PerformClick()
            Dim beside = Path.GetDirectoryName(New Uri(GetType(Form1).Assembly.CodeBase).LocalPath)
            ' Only the file name from HelpNamespace is used, so the check is that the help file
            ' sits beside the assembly.
            Assert.True(File.Exists(Path.Combine(beside, Path.GetFileName(f.HelpProvider1.HelpNamespace))))
        End Using
    End Sub

End Class
