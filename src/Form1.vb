Public Class Form1
    Dim Inertia_Ratio As Decimal
    Dim Time_Constant As UInteger
    Dim Stiffness_Internal As Decimal
    Dim Stiffness As Decimal
    Dim Kp_Velocity As UInteger
    Dim Ki_Velocity As UInteger
    Dim Kp_Position As UInteger
    Dim Ki_Position As UInteger
    Dim Kd_Position As UInteger
    Dim Error_Timer_Vel As Integer
    Dim Error_Timer_Pos As Integer
    Dim Toggle_Error As Integer
    Dim FontSize As Integer                        ' text size determined by user system setting
    Dim TextSize As Integer                        ' text size for controls used to align correctly
    Dim strHelpPath As String = IO.Path.Combine(Application.StartupPath, "Help_for_SV160E2.chm")  ' help source file location

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Get font size from system setting and set the value for 125% and 150% display font sizes
        FontSize = SystemInformation.MenuFont.Size
        ' FontSize is the menu font size rounded to a whole number. Only exactly 15 maps to 125;
        ' smaller sizes give 100 and larger give 150. Only the 125 case moves controls below, so
        ' 100 and 150 keep the designer layout.
        TextSize = IIf(FontSize < 15, 100, IIf(FontSize > 15, 150, 125))

        ' correct positioning of components for display larger text size applied by user
        If TextSize = 125 Then
            tboxTitle.Font = New Font("Century Gothic", 15, FontStyle.Bold)
            PictureBox1.Left = 660

            tboxInertiaRatio.Left = 330
            cboxLPFilter.Left = 500
            chboxVeloInteg.Left = 390
            chboxPosDerivative.Left = 411
            tbarStiffness.Left = 250
            tbarStiffness.Width = 400
            tboxSliderValue.Left = 660
            lblMinus.Left = 258
            lblPlus.Left = 625

            btnCalculate.Height = 45
            btnCalculate.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)

            tboxVelProp.Left = 305
            tboxVelInter.Left = 305
            tboxPosProp.Left = 305
            tboxPosInt.Left = 305
            tboxPosDer.Left = 305

            tboxErrorMessageVel.Width = 350
            tboxErrorMessagePos.Width = 350

            Me.Width = 950
        End If

        ' Set initial values for certain components
        tboxInertiaRatio.Text = "0.0"
        cboxLPFilter.Text = "2"
        chboxVeloInteg.Checked = False
        tbarStiffness.Value = 45
        tboxSliderValue.Text = (tbarStiffness.Value / 10).ToString
        chboxPosDerivative.Checked = False
        btnCalculate.Select()

        ' Initialize timer
        tmrError.Enabled = False
        Toggle_Error = 0

        ' Initialize help file
        HelpProvider1.HelpNamespace = strHelpPath

    End Sub

    Private Sub tbarStiffness_Scroll(sender As Object, e As EventArgs) Handles tbarStiffness.Scroll
        tboxSliderValue.Text = (tbarStiffness.Value / 10).ToString
    End Sub

    Private Sub tboxSliderValue_TextChanged(sender As Object, e As EventArgs) Handles tboxSliderValue.TextChanged
        ' Any text typed here is overwritten with the slider value, so this box always mirrors
        ' tbarStiffness. btnCalculate_Click reads the stiffness from this text.
        tboxSliderValue.Text = (tbarStiffness.Value / 10).ToString
    End Sub

    ''' <summary>
    ''' With the velocity integral gain in use, the slider is capped at 35 (stiffness 3.5), and a
    ''' higher Value is pulled down to 35. Unchecking
    ''' restores the 5 - 60 range and resets the value to 45 (4.5). Slider width and label positions
    ''' follow the range.
    ''' </summary>
    Private Sub chboxVeloInteg_CheckedChanged(sender As Object, e As EventArgs) Handles chboxVeloInteg.CheckedChanged

        ' Internal range of stiffness is 0.5 - 6.0
        ' Range of slider control is 5 - 60
        ' Need to divide sliders value by 10 to get internal stiffness value

        ' Stiffness values are constrained by the VPG limited range and reduced for simplicity

        If chboxVeloInteg.Checked = False Then
            tbarStiffness.Minimum = 5
            tbarStiffness.Maximum = 60
            tbarStiffness.Value = 45
            If TextSize = 125 Then
                tbarStiffness.Width = 400
                lblPlus.Left = 625
                tboxSliderValue.Left = 660
            Else
                tbarStiffness.Width = 320
                lblPlus.Left = 496
                tboxSliderValue.Left = 523
            End If
        ElseIf chboxVeloInteg.Checked = True Then
            tbarStiffness.Minimum = 5
            tbarStiffness.Maximum = 35
            tbarStiffness.Value = Math.Min(tbarStiffness.Value, tbarStiffness.Maximum)
            If TextSize = 125 Then
                tbarStiffness.Width = 238
                lblPlus.Left = 456
                tboxSliderValue.Left = 481
            Else
                tbarStiffness.Width = 190
                lblPlus.Left = 365
                tboxSliderValue.Left = 385
            End If
        End If
        ' Value can change here without a Scroll event, so the displayed stiffness is refreshed.
        tboxSliderValue.Text = (tbarStiffness.Value / 10).ToString
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click

        ' stop the last calculation's flashing and warnings; the range checks below set them again
        tmrError.Enabled = False
        tboxErrorMessageVel.Text = ""
        tboxErrorMessagePos.Text = ""

        ' check inertia ratio
        If tboxInertiaRatio.Text = Nothing Then
            MessageBox.Show("Please enter Inertia Ratio Value!", "Atention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            tboxVelProp.Text = ""
            tboxVelInter.Text = ""
            tboxPosProp.Text = ""
            tboxPosInt.Text = ""
            tboxPosDer.Text = ""
            tboxInertiaRatio.Select()
            Exit Sub
        ElseIf Not IsNumeric(tboxInertiaRatio.Text) Then
            tboxInertiaRatio.ForeColor = Color.Red
            MessageBox.Show("Please enter numeric value for Inertia Ratio Value!", "Atention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            tboxInertiaRatio.Text = ""
            tboxVelProp.Text = ""
            tboxVelInter.Text = ""
            tboxPosProp.Text = ""
            tboxPosInt.Text = ""
            tboxPosDer.Text = ""
            tboxInertiaRatio.Select()
            Exit Sub
        End If

        Inertia_Ratio = tboxInertiaRatio.Text
        If Inertia_Ratio > 20 Or Inertia_Ratio < 0 Then
            tboxInertiaRatio.ForeColor = Color.Red
            MessageBox.Show("Inertia Ratio Value is out of allowable range (0 - 20)!", "Atention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            tboxVelProp.Text = ""
            tboxVelInter.Text = ""
            tboxPosProp.Text = ""
            tboxPosInt.Text = ""
            tboxPosDer.Text = ""
            tboxInertiaRatio.Select()
            Exit Sub
        Else
            tboxInertiaRatio.ForeColor = Color.Black
            tboxErrorMessageVel.Text = ""
        End If


        ' Velocity Gains

        Time_Constant = cboxLPFilter.Text

        ' cboxLPFilter is a drop-down list of 0 - 5, so the divisor Time_Constant + 1 is 1 - 6 and
        ' never zero. Example: ratio 0 and delay 2 give 5561 / 3 = 1853.67, stored as 1854. Ratio
        ' 20 with delay 0 gives 116781, past the limit checked below.
        Kp_Velocity = ((5561 * (Inertia_Ratio + 1)) / (Time_Constant + 1))
        tboxVelProp.Text = CStr(Kp_Velocity)

        If chboxVeloInteg.Checked = True Then
            ' Uses the already rounded Kp_Velocity: 1854 * 8 / (3 * 6) = 824.
            Ki_Velocity = ((Kp_Velocity * 8) / ((Time_Constant + 1) * 6))
        Else
            Ki_Velocity = 0
        End If
        tboxVelInter.Text = CStr(Ki_Velocity)

        ' Position Gains

        ' reverse range and convert to value used in calculation
        Stiffness_Internal = tboxSliderValue.Text
        ' Reverses the slider so 0.5 - 6.0 becomes 6.0 - 0.5, and a higher slider setting gives
        ' larger position gains. Slider 4.5 gives 2.0. The slider minimum of 0.5 keeps this above
        ' zero.
        Stiffness = 6.5 - Stiffness_Internal

        If chboxPosDerivative.Checked = False Then
            ' Stiffness 2.0 with delay 2 gives 13107.2 / 6 = 2184.53, stored as 2185, and Ki =
            ' 2185 * 8 / 36 = 486. At stiffness 0.5 and delay 0, Kp is 26214 and Ki reaches 69904,
            ' over the limit.
            Kp_Position = (13107.2 / (Stiffness * (Time_Constant + 1)))

            Ki_Position = ((Kp_Position * 8) / ((6 * Stiffness) * (Time_Constant + 1)))

            Kd_Position = 0
        Else
            ' Stiffness 0.5 with delay 0 gives 39321.6, past 32767.
            Kp_Position = (19660.8 / (Stiffness * (Time_Constant + 1)))

            Ki_Position = ((8 * Kp_Position) / ((5 * Stiffness) * (Time_Constant + 1)))

            ' Multiplying by Stiffness * (Time_Constant + 1) cancels the divisor of Kp_Position.
            ' Kd therefore stays near 0.2 * 19660.8 = 3932 for every input, and it is not
            ' range-checked below.
            Kd_Position = 0.2 * Kp_Position * Stiffness * (Time_Constant + 1)           '20% of proportional gain value
        End If

        tboxPosProp.Text = CStr(Kp_Position)
        tboxPosProp.ForeColor = Color.Blue
        tboxPosInt.Text = CStr(Ki_Position)
        tboxPosDer.Text = CStr(Kd_Position)
        tboxPosDer.ForeColor = Color.Blue

        '  Check for input that cause velocity gains to be out of range

        If Kp_Velocity > 32767 And Ki_Velocity <= 32767 Then            ' Kp_Vel out of range
            Error_Timer_Vel = 1
            tmrError.Enabled = True
            tboxVelProp.ForeColor = Color.Red
            tboxVelInter.Text = CStr(Ki_Velocity)
            tboxVelInter.ForeColor = Color.Blue
            tboxErrorMessageVel.Text = "Velocity Proportional Gain exceeded its limit (0 - 32767). Try to increase the Velocity Feedback Low Pass Filter Delay Time value."

        ElseIf Kp_Velocity <= 32767 And Ki_Velocity > 32767 Then        ' Ki_Vel out of range
            Error_Timer_Vel = 2
            tmrError.Enabled = True
            tboxVelInter.ForeColor = Color.Red
            tboxVelProp.Text = CStr(Kp_Velocity)
            tboxVelProp.ForeColor = Color.Blue
            tboxErrorMessageVel.Text = "Velocity Integral Gain exceeded its limit (0 - 32767). Try to increase the Velocity Feedback Low Pass Filter Delay Time value."

        ElseIf Kp_Velocity > 32767 And Ki_Velocity > 32767 Then         ' Both Kp_Vel and Ki_Vel out of range
            Error_Timer_Vel = 3
            tmrError.Enabled = True
            tboxVelProp.ForeColor = Color.Red
            tboxVelInter.ForeColor = Color.Red
            tboxErrorMessageVel.Text = "Velocity Proportional and Integral Gains exceeded their limits (0 - 32767). Try to increase the Velocity Feedback Low Pass Filter Delay Time value."

        Else                                                            ' Both Kp_Vel and Ki_Vel within range

            Error_Timer_Vel = 0
            ' The velocity block turns the timer off here too. It must run before the position block,
            ' which re-enables the timer when a position gain is out of range.
            tmrError.Enabled = False
            tboxVelProp.Text = CStr(Kp_Velocity)
            tboxVelProp.ForeColor = Color.Blue
            tboxVelInter.Text = CStr(Ki_Velocity)
            tboxVelInter.ForeColor = Color.Blue
            tboxErrorMessageVel.Text = ""
        End If


        ' Check for input that cause position gains to be out of range

        If Kp_Position > 32767 And Ki_Position <= 32767 Then            ' Kp_pos out of range
            Error_Timer_Pos = 1
            tmrError.Enabled = True
            tboxPosProp.ForeColor = Color.Red
            tboxPosInt.Text = CStr(Ki_Position)
            tboxPosInt.ForeColor = Color.Blue
            tboxErrorMessagePos.Text = "Position Proprtional Gain exceeded its limit (0 - 32767). Try to reduce the Stiffness value."

        ElseIf Kp_Position <= 32767 And Ki_Position > 32767 Then        ' Ki_pos out of range
            Error_Timer_Pos = 2
            tmrError.Enabled = True
            tboxPosInt.ForeColor = Color.Red
            tboxPosProp.Text = CStr(Kp_Position)
            tboxPosProp.ForeColor = Color.Blue
            tboxErrorMessagePos.Text = "Position Integral Gain exceeded its limit (0 - 32767). Try to reduce the Stiffness value."

        ElseIf Kp_Position > 32767 And Ki_Position > 32767 Then         ' Both Kp_pos and Ki_pos out of range
            Error_Timer_Pos = 3
            tmrError.Enabled = True
            tboxPosInt.ForeColor = Color.Red
            tboxPosProp.ForeColor = Color.Red
            tboxErrorMessagePos.Text = "Position Proportional and Integral Gains exceeded their limits (0 - 32767). Try to reduce the Stiffness value."

        Else                                                            ' Both Kp_pos and Ki_pos within range
            Error_Timer_Pos = 0
            tboxPosProp.Text = CStr(Kp_Position)
            tboxPosProp.ForeColor = Color.Blue
            tboxPosInt.Text = CStr(Ki_Position)
            tboxPosInt.ForeColor = Color.Blue
            tboxPosDer.Text = CStr(Kd_Position)
            tboxPosDer.ForeColor = Color.Blue
            tboxErrorMessagePos.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Clears the box every time it takes focus, so the value is retyped rather than edited.
    ''' </summary>
    Private Sub tboxInertiaRatio_GotFocus(sender As Object, e As EventArgs) Handles tboxInertiaRatio.GotFocus
        tboxInertiaRatio.Text = ""
        tboxInertiaRatio.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Runs every 500 ms while enabled. Toggle_Error 0 writes the out-of-range gains and 1 blanks
    ''' them, so they flash with a 1 s period. Toggle_Error is not reset by a new calculation.
    ''' </summary>
    Private Sub tmrError_Tick(sender As Object, e As EventArgs) Handles tmrError.Tick

        If Toggle_Error = 0 Then
            If Error_Timer_Vel = 1 Then
                tboxVelProp.Text = CStr(Kp_Velocity)
            ElseIf Error_Timer_Vel = 2 Then
                tboxVelInter.Text = CStr(Ki_Velocity)
            ElseIf Error_Timer_Vel = 3 Then
                tboxVelProp.Text = CStr(Kp_Velocity)
                tboxVelInter.Text = CStr(Ki_Velocity)
            End If

            If Error_Timer_Pos = 1 Then
                tboxPosProp.Text = CStr(Kp_Position)
            ElseIf Error_Timer_Pos = 2 Then
                tboxPosInt.Text = CStr(Ki_Position)
            ElseIf Error_Timer_Pos = 3 Then
                tboxPosProp.Text = CStr(Kp_Position)
                tboxPosInt.Text = CStr(Ki_Position)
            End If

        ElseIf Toggle_Error = 1 Then
            If Error_Timer_Vel = 1 Then
                tboxVelProp.Text = ""
            ElseIf Error_Timer_Vel = 2 Then
                tboxVelInter.Text = ""
            ElseIf Error_Timer_Vel = 3 Then
                tboxVelProp.Text = ""
                tboxVelInter.Text = ""
            End If

            If Error_Timer_Pos = 1 Then
                tboxPosProp.Text = ""
            ElseIf Error_Timer_Pos = 2 Then
                tboxPosInt.Text = ""
            ElseIf Error_Timer_Pos = 3 Then
                tboxPosProp.Text = ""
                tboxPosInt.Text = ""
            End If
        End If

        If Toggle_Error = 0 Then
            Toggle_Error = 1
        ElseIf Toggle_Error = 1 Then
            Toggle_Error = 0
        End If

    End Sub

    Private Sub UserManualF1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserManualF1ToolStripMenuItem.Click
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.TableOfContents)
    End Sub

End Class
