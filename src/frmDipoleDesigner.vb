' Lets the user design a standard half-wave dipole, an off-center fed dipole or a coaxial dipole,
' and prints a one-page build sheet for the design. The user enters a center frequency and, for
' the last two kinds, a whole-number feed-point or velocity-factor percentage. Keystroke filters
' and TextChanged handlers copy these inputs into the Antenna structure and blank the results. A
' 100 ms timer then colors empty boxes, clamps the second value, and once the inputs are complete
' runs CalculateAntenna and DisplayAntenna. The AntennaType property relabels the form, and its
' value decides which results are shown and which PrintPage handler PrintAntennaDesignData
' attaches. All lengths are computed in inches and split into feet and inches before they are
' shown or printed.
Imports DipoleDesigner.modCommon
Imports DipoleDesigner.modDonationScreen

Public Class frmDipoleDesigner

#Region "Constants"
    Private Const STANDARD As String = "Standard"
    Private Const WINDOM As String = "Windom"
    Private Const COAXIAL As String = "Coaxial"

    ''' <summary>
    ''' Integer codes held by AntennaType. tmrMain_Tick, txtParameter2_TextChanged, DisplayAntenna
    ''' and PrintAntennaDesignData each compare against these three values, so a new kind needs a
    ''' Case in every one of them.
    ''' </summary>
    Private Const STD As Integer = 0
    Private Const OCF As Integer = 1
    Private Const COAX As Integer = 2

    Private Const STD_OVERALL As Int16 = 0
    Private Const STD_SIDE As Int16 = 1

    Private Const COAX_OVERALL As Int16 = 2
    Private Const COAX_LENGTH As Int16 = 3
    Private Const COAX_LEG As Int16 = 4
    Private Const COAX_WIRE As Int16 = 5

    ''' <summary>
    ''' Vertical positions used by the print handlers, in the units of the PrintPage Graphics: title
    ''' at 100, subtitle at 150 and the antenna wire at 250. They are used as absolute coordinates,
    ''' not offsets from the margin bounds.
    ''' </summary>
    Private Const TITLE_POS As Single = 100
    Private Const SUBTITLE_POS As Single = 150
    Private Const ANT_POS As Single = 250

    ''' <summary>
    ''' Width of the drawn coax and feedline boxes. The coax handler centres its boxes on ANT_POS by
    ''' subtracting half of it, which puts the coax legs between 237.5 and 262.5.
    ''' </summary>
    Private Const COAX_WIDTH As Single = 25

    Private Const WINDOM_OFFSET As Single = 200

    ''' <summary>
    ''' Horizontal layout of the printed diagrams. The standard dipole uses the LEFT_SIDE and
    ''' RIGHT_SIDE pairs, leaving a gap from 425 to 437.5 at the feed point. The coaxial layout
    ''' chains extension 125-225, coax 225-412.5, gap 412.5-437.5, coax 437.5-637.5 and extension
    ''' 637.5-737.5, and each segment starts where the previous one ends so the drawn lines join.
    ''' </summary>
    Private Const LEFT_SIDE_L As Single = 125.0F
    Private Const LEFT_SIDE_R As Single = 425.0F
    Private Const RIGHT_SIDE_L As Single = 437.5F
    Private Const RIGHT_SIDE_R As Single = 737.5F
    Private Const LEFT_EXT_L As Single = 125.0F
    Private Const LEFT_EXT_R As Single = 225.0F
    Private Const LEFT_COAX_L As Single = 225.0F
    Private Const LEFT_COAX_R As Single = 412.5F
    Private Const RIGHT_COAX_L As Single = 437.5F
    Private Const RIGHT_COAX_R As Single = 637.5F
    Private Const RIGHT_EXT_L As Single = 637.5F
    Private Const RIGHT_EXT_R As Single = 737.5F
    ''' <summary>
    ''' The feedline box spans 412.5 to 437.5, exactly COAX_WIDTH wide, and FEEDLINE_C marks its
    ''' centre at 425. Its top at 275 sits 25 below the wire at ANT_POS.
    ''' </summary>
    Private Const FEEDLINE_L As Single = 412.5F
    Private Const FEEDLINE_R As Single = 437.5F
    Private Const FEEDLINE_T As Single = 275.0F
    Private Const FEEDLINE_B As Single = 450.0F
    Private Const FEEDLINE_C As Single = 425.0F
    ''' <summary>
    ''' Balun box for the off-center diagram, 50 wide and 75 tall. The wire leads drop into it 10
    ''' inside each side edge, at 260 and 290.
    ''' </summary>
    Private Const BALUN_L As Single = 250.0F
    Private Const BALUN_R As Single = 300.0F
    Private Const BALUN_T As Single = 275.0F
    Private Const BALUN_B As Single = 350.0F

#End Region

    ''' <summary>
    ''' Backing field for AntennaType. It starts as STD, and the Load handler assigns STD again
    ''' through the property so that the labels and inputs get set up.
    ''' </summary>
    Private propAntennaType As Integer = STD
    ''' <summary>
    ''' Holds the user's inputs and every derived length. It is a structure field, so calls such as
    ''' Antenna.ClearDesign() and ByRef passes to CalculateLength change it in place; through a
    ''' property they would act on a copy.
    ''' </summary>
    Private Antenna As strucAntenna
    ''' <summary>
    ''' Reassigned before each block of text in the PrintPage handlers. Every DrawString call and
    ''' every Height offset uses whichever font was set last.
    ''' </summary>
    Private printFont As Font
    ''' <summary>
    ''' Re-entry guard for txtFrequency_TextChanged: while it is True, a nested TextChanged skips
    ''' clearing the design and storing the frequency.
    ''' </summary>
    Private txtFrequencyActive As Boolean

#Region "Events"

    ''' <summary>
    ''' Restores the normal window state before reading Location, so the position saved is that of
    ''' the normal window. The setting is written to disk before the rest of the program is
    ''' unloaded. ExitProgram is called only while the ExitInProgress flag is clear.
    ''' </summary>
    Private Sub frmDipoleDesigner_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.FormClosing
        Me.WindowState = FormWindowState.Normal
        My.Settings.WindowPosition = Me.Location

        ' Save to disk
        My.Settings.Save()

        If (Not ExitInProgress) Then
            ' Unload all other forms of the application.
            ExitProgram(False)
        End If
    End Sub

    ''' <summary>
    ''' Startup order: program info and the donation screen come first, then a splash that is shown
    ''' and closed. The 100 ms timer is started before the form is shown and positioned from the
    ''' saved setting. Setting AntennaType to STD configures the labels and hides the second input,
    ''' and ClearAntenna zeroes all inputs and results. Any exception is reported with the method
    ''' that threw it, and End stops the application.
    ''' </summary>
    Private Sub frmDipoleDesigner_Load(ByVal eventSender As System.Object,
                                       ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            Call InitASCII()

            Call InitializeProgramInfo(3)
            Call DisplayDonationScreen(True, True)

            frmSplash.Display("DipoleDesigner",
                              "Version " & MyVersion,
                              "Dipole Antenna Design Program",
                              MyCopyright,
                              2.0,
                              False,
                              True)
            frmSplash.Close()

            ' The timer drives all recalculation (see tmrMain_Tick). Each tick re-enables it, so
            ' it keeps running for the life of the form.
            tmrMain.Interval = 100
            tmrMain.Enabled = True

            Me.Show()

            Me.Text = "DipoleDesigner by N0CALL (v" & MyVersion & ")"
            ' Restores the position that FormClosing saved in My.Settings.
            Me.Location = My.Settings.WindowPosition
            Me.AntennaType = STD

            ' Starts from an empty design. With CenterFrequency at 0 the timer never calls
            ' CalculateAntenna, which divides by it.
            Me.Antenna.ClearAntenna()
            Me.Antenna.FeedPoint = 0

            txtFrequency.Focus()

        Catch excpError As Exception
            MsgBox(excpError.TargetSite.ToString & ":  " & excpError.Message, vbCritical, _
                    "UNEXPECTED ERROR!")
            End
        End Try
    End Sub

    ''' <summary>
    ''' Polls the inputs every 100 ms instead of reacting to each keystroke. It colors empty boxes,
    ''' clamps the second value, and recalculates and redisplays whenever the inputs are complete.
    ''' The timer is disabled while the handler runs and re-enabled at the end, so no further tick
    ''' is raised during a pass.
    ''' </summary>
    Private Sub tmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMain.Tick
        ' Left at 0 for STD. The setter empties the hidden second box for that type, and Val of
        ' that text is 0, so the clamp below never fires.
        Dim iMaxParameter2 As Integer

        tmrMain.Enabled = False

        ' Val reads only the leading numeric part of the text. Blank text or a lone '.' counts as
        ' zero and is flagged, and '14.2.5' reads as 14.2.
        If (Val(txtFrequency.Text) = 0) Then
            ' Flag the text box if no frequency has been entered
            txtFrequency.BackColor = Color.LightPink
        Else
            txtFrequency.BackColor = Color.White
        End If

        If (Val(txtParameter2.Text) = 0) Then
            ' Flag the text box if no value has been entered
            txtParameter2.BackColor = Color.LightPink
        Else
            ' Yellow marks a value that the clamp below has just replaced. It survives later ticks
            ' and goes back to white only when txtParameter2_TextChanged runs on a user edit.
            If (txtParameter2.BackColor <> Color.Yellow) Then
                txtParameter2.BackColor = Color.White
            End If
        End If

        ' Limit Feed Point Position / Velocity Factor
        Select Case Me.AntennaType
            Case STD
                ' No limit
            Case OCF
                ' The feed point is a percentage of the total length from one end. Capping it
                ' below 50 keeps ShortLegLength shorter than LongLegLength; for example, 33 gives
                ' legs of 33% and 67% of the total.
                iMaxParameter2 = 49
            Case COAX
                ' The velocity factor is a percentage. Capping it at 99 keeps each coax leg
                ' shorter than its half of the antenna, so ExtLength stays above zero; at 100 the
                ' extension would be 0, and above that it would go negative.
                iMaxParameter2 = 99
        End Select

        ' Writing the capped value back raises txtParameter2_TextChanged, which stores the value
        ' in Antenna and turns the box white. The yellow is applied afterwards, so it is the color
        ' that remains. For example, 75 typed for OCF becomes 49.
        If (Val(txtParameter2.Text) > iMaxParameter2) Then
            txtParameter2.Text = iMaxParameter2.ToString
            txtParameter2.BackColor = Color.Yellow
            txtParameter2.SelectAll()
        End If

        ' STD needs only a frequency; the other kinds also need a non-zero second value. Because
        ' the frequency must be above 0 here, CalculateAntenna is never asked to divide by zero.
        ' The print buttons follow the same test, so printing is offered only for a complete
        ' design.
        If (Val(txtFrequency.Text) > 0) And ((Me.AntennaType = STD) Or (Val(txtParameter2.Text) > 0)) Then
            ' When all values are entered calculate and display the antenna lengths
            Call CalculateAntenna()
            Call DisplayAntenna()
            tsbtnPrint.Enabled = True
            tsbtnPreview.Enabled = True
        Else
            tsbtnPrint.Enabled = False
            tsbtnPreview.Enabled = False
        End If

        tmrMain.Enabled = True
    End Sub

    ''' <summary>
    ''' Accepts only digits, the decimal point and Backspace, and Handled = True swallows every
    ''' other character. Several points can still be typed and pasted text is not filtered, which is
    ''' why the value is always read through Val.
    ''' </summary>
    Private Sub txtFrequency_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFrequency.KeyPress
        Dim inputChar As Char

        inputChar = e.KeyChar

        If (inputChar >= "0"c) AndAlso (inputChar <= "9"c) Then
            Exit Sub
        End If

        If (inputChar = "."c) Then
            Exit Sub
        End If

        ' Backspace arrives as a KeyPress character, so it must be allowed explicitly. Keys such
        ' as Delete do not raise KeyPress and are unaffected.
        If inputChar = Chr(Keys.Back) Then Exit Sub

        e.Handled = True
    End Sub

    ''' <summary>
    ''' A new frequency invalidates the previous design: the derived lengths and the displayed
    ''' results are cleared, and the new frequency is stored. The timer recomputes on its next tick.
    ''' Text that Val reads as 0 leaves CenterFrequency at 0, which keeps the design from being
    ''' calculated.
    ''' </summary>
    Private Sub txtFrequency_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrequency.TextChanged
        If (Not txtFrequencyActive) Then
            Call Antenna.ClearDesign()
            Call ClearDisplay()

            txtFrequencyActive = True

            ' Val returns a Double, which is narrowed into the Single CenterFrequency field.
            Antenna.CenterFrequency = Val(txtFrequency.Text)

            txtFrequencyActive = False
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the frequency box but without the decimal point, because FeedPoint and
    ''' VelocityFactor are whole-number percentages.
    ''' </summary>
    Private Sub txtParameter2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtParameter2.KeyPress
        Dim inputChar As Char

        inputChar = e.KeyChar

        If (inputChar >= "0"c) AndAlso (inputChar <= "9"c) Then
            Exit Sub
        End If

        If inputChar = Chr(Keys.Back) Then Exit Sub

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Stores the edited value in the field the current type uses (nothing for STD), resets the
    ''' clamp highlight and blanks the results until the next tick recalculates. Assigning the
    ''' Double to an Int16 field rounds it to a whole number; for example, a pasted "33.6" is stored
    ''' as 34.
    ''' </summary>
    Private Sub txtParameter2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtParameter2.TextChanged
        ' A pasted value skips the KeyPress filter, so it is held within Int16 until the timer clamps it.
        Dim dblParameter2 As Double = Math.Max(Math.Min(Val(txtParameter2.Text), Int16.MaxValue), Int16.MinValue)

        txtParameter2.BackColor = Color.White

        Select Case (Me.AntennaType)
            Case OCF
                Antenna.FeedPoint = dblParameter2
            Case COAX
                Antenna.VelocityFactor = dblParameter2
        End Select

        Call ClearDisplay()
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the About form closes. Dispose then releases the default instance,
    ''' so the next click creates a fresh form.
    ''' </summary>
    Private Sub tsbtnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnAbout.Click
        frmAboutWithDonations.ShowDialog()
        frmAboutWithDonations.Dispose()
    End Sub

    ''' <summary>
    ''' Switching type through the property resets the form layout and empties the second input. The
    ''' results stay blank until the new inputs are complete and the timer recalculates.
    ''' </summary>
    Private Sub tsbtnCoax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCoax.Click
        Me.AntennaType = COAX
        Call ClearDisplay()
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, which saves the window position and the settings.
    ''' </summary>
    Private Sub tsbtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnExit.Click
        Me.Close()
    End Sub

    Private Sub tsbtnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnHelp.Click
        ' Same modal-then-dispose pattern as the About button.
        frmHelp.ShowDialog()
        frmHelp.Dispose()
    End Sub

    ''' <summary>
    ''' Minimizing does not stop the timer, so recalculation continues while the window is
    ''' minimized.
    ''' </summary>
    Private Sub tsbtnMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnMinimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Selects the off-center fed layout, whose second input is the feed-point percentage.
    ''' </summary>
    Private Sub tsbtnOCF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnOCF.Click
        Me.AntennaType = OCF
        Call ClearDisplay()
    End Sub

    ''' <summary>
    ''' Preview and Print share one routine; the flag chooses which dialog is shown.
    ''' </summary>
    Private Sub tsbtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnPreview.Click
        Call PrintAntennaDesignData(True)
    End Sub

    Private Sub tsbtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnPrint.Click
        Call PrintAntennaDesignData(False)
    End Sub

    ''' <summary>
    ''' Selects the standard dipole, which needs only the frequency.
    ''' </summary>
    Private Sub tsbtnSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSTD.Click
        Me.AntennaType = STD
        Call ClearDisplay()
    End Sub

#End Region


#Region "Structures"

    ''' <summary>
    ''' All strucLength members are in inches, CenterFrequency is in MHz, and VelocityFactor and
    ''' FeedPoint are whole percentages taken from the second input box. CalculateAntenna fills all
    ''' seven lengths every time, but only those matching the current AntennaType are shown or
    ''' printed.
    ''' </summary>
    Friend Structure strucAntenna
        Public CenterFrequency As Single
        Public VelocityFactor As Int16
        Public FeedPoint As Int16
        Public TotalLength As strucLength
        Public LegLength As strucLength
        Public ShortLegLength As strucLength
        Public LongLegLength As strucLength
        Public CoaxLength As strucLength
        Public CoaxLegLength As strucLength
        Public ExtLength As strucLength

        ''' <summary>
        ''' Resets the inputs as well as the results, unlike ClearDesign, which keeps the inputs.
        ''' </summary>
        Friend Sub ClearAntenna()
            CenterFrequency = 0.0F
            VelocityFactor = 0
            FeedPoint = 0
            Call ClearDesign()
        End Sub

        ''' <summary>
        ''' Zeroes only the derived lengths and keeps CenterFrequency, VelocityFactor and FeedPoint,
        ''' so changing one input does not lose the others.
        ''' </summary>
        Friend Sub ClearDesign()
            TotalLength.Length = 0.0F
            TotalLength.Feet = 0
            TotalLength.Inches = 0.0F

            LegLength.Length = 0.0F
            LegLength.Feet = 0
            LegLength.Inches = 0.0F

            ShortLegLength.Length = 0.0F
            ShortLegLength.Feet = 0
            ShortLegLength.Inches = 0.0F

            LongLegLength.Length = 0.0F
            LongLegLength.Feet = 0
            LongLegLength.Inches = 0.0F

            CoaxLegLength.Length = 0.0F
            CoaxLegLength.Feet = 0
            CoaxLegLength.Inches = 0.0F

            CoaxLength.Length = 0.0F
            CoaxLength.Feet = 0
            CoaxLength.Inches = 0.0F

            ExtLength.Length = 0.0F
            ExtLength.Feet = 0
            ExtLength.Inches = 0.0F
        End Sub
    End Structure

    ''' <summary>
    ''' One length in two forms: Length is the total in inches, and CalculateLength splits it into
    ''' whole Feet plus the remaining Inches. Feet is an unsigned 16-bit field, so it can hold only
    ''' 0 to 65535.
    ''' </summary>
    Friend Structure strucLength
        Public Length As Single
        Public Feet As UInt16
        Public Inches As Single
    End Structure

#End Region

#Region "Properties"

    ''' <summary>
    ''' The setter stores the type first and then reconfigures the form: it highlights the active
    ''' toolbar button, changes the title and result captions, and shows or hides the second input
    ''' and result rows 3 and 4. Storing the type first matters because emptying txtParameter2
    ''' raises TextChanged, which reads AntennaType to decide whether the value goes to FeedPoint or
    ''' VelocityFactor. Any other value is stored but leaves the form unchanged.
    ''' </summary>
    Friend Property AntennaType() As Int32
        Get
            Return propAntennaType
        End Get
        Set(value As Int32)
            propAntennaType = value

            Select Case value
                Case STD
                    tsbtnSTD.BackColor = Color.LightCyan
                    tsbtnOCF.BackColor = Color.Gainsboro
                    tsbtnCoax.BackColor = Color.Gainsboro

                    lblTitle.Text = "Standard Half-Wave Dipole"
                    ' The standard dipole has no second input. The box is hidden and emptied so
                    ' the timer neither requires a value nor clamps one.
                    lblParameter2.Visible = False
                    txtParameter2.Visible = False
                    lblParameter2.Text = ""
                    txtParameter2.Text = ""

                    lblResult2.Text = "Length of Each Leg"
                    lblResult2Feet.Visible = True
                    lblResult2FeetLabel.Visible = True
                    lblResult2Inches.Visible = True
                    lblResult2InchesLabel.Visible = True

                    lblResult3.Visible = False
                    lblResult3Feet.Visible = False
                    lblResult3FeetLabel.Visible = False
                    lblResult3Inches.Visible = False
                    lblResult3InchesLabel.Visible = False

                    lblResult4.Visible = False
                    lblResult4Feet.Visible = False
                    lblResult4FeetLabel.Visible = False
                    lblResult4Inches.Visible = False
                    lblResult4InchesLabel.Visible = False

                Case OCF
                    tsbtnSTD.BackColor = Color.Gainsboro
                    tsbtnOCF.BackColor = Color.LightCyan
                    tsbtnCoax.BackColor = Color.Gainsboro

                    lblTitle.Text = "Off-Center Fed Dipole"
                    lblParameter2.Text = "Feed Point Position (% from end)"
                    ' With the box empty, the timer will not recalculate until a new position is
                    ' entered, and that edit then overwrites FeedPoint.
                    txtParameter2.Text = ""
                    lblParameter2.Visible = True
                    txtParameter2.Visible = True

                    lblResult2.Text = "Length of Short Leg"
                    lblResult2.Visible = True
                    lblResult2Feet.Visible = True
                    lblResult2FeetLabel.Visible = True
                    lblResult2Inches.Visible = True
                    lblResult2InchesLabel.Visible = True

                    lblResult3.Text = "Length of Long Leg"
                    lblResult3.Visible = True
                    lblResult3Feet.Visible = True
                    lblResult3FeetLabel.Visible = True
                    lblResult3Inches.Visible = True
                    lblResult3InchesLabel.Visible = True

                    lblResult4.Visible = False
                    lblResult4Feet.Visible = False
                    lblResult4FeetLabel.Visible = False
                    lblResult4Inches.Visible = False
                    lblResult4InchesLabel.Visible = False

                Case COAX
                    tsbtnSTD.BackColor = Color.Gainsboro
                    tsbtnOCF.BackColor = Color.Gainsboro
                    tsbtnCoax.BackColor = Color.LightCyan

                    lblTitle.Text = "Coaxial Dipole"
                    ' The velocity factor is entered as a whole percentage, for example 66 for a
                    ' factor of 0.66.
                    lblParameter2.Text = "Velocity Factor (%)"
                    txtParameter2.Text = ""
                    lblParameter2.Visible = True
                    txtParameter2.Visible = True

                    lblResult2.Text = "Overall Length of Coax Section"
                    lblResult2.Visible = True
                    lblResult2Feet.Visible = True
                    lblResult2FeetLabel.Visible = True
                    lblResult2Inches.Visible = True
                    lblResult2InchesLabel.Visible = True

                    lblResult3.Text = "Length of Each Coax Leg"
                    lblResult3.Visible = True
                    lblResult3Feet.Visible = True
                    lblResult3FeetLabel.Visible = True
                    lblResult3Inches.Visible = True
                    lblResult3InchesLabel.Visible = True

                    lblResult4.Text = "Length of Each Wire Extension"
                    lblResult4.Visible = True
                    lblResult4Feet.Visible = True
                    lblResult4FeetLabel.Visible = True
                    lblResult4Inches.Visible = True
                    lblResult4InchesLabel.Visible = True
            End Select

            ' The displayed results belonged to the previous type, so they are cleared. The timer
            ' fills them in again once the new inputs are complete.
            Call ClearDisplay()
        End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Fills every length in Antenna from CenterFrequency, FeedPoint and VelocityFactor, whatever
    ''' the current type. The total is 0.475 × 11808 = 5608.8 inches per MHz divided by the
    ''' frequency: at 14.2 MHz that is 394.99 inches, and each leg is half of it (197.49). With
    ''' FeedPoint 33 the legs are 130.35 and 264.64 inches. With VelocityFactor 66 the coax section
    ''' is 260.69, each coax leg 130.35 and each extension 67.15. The caller must ensure
    ''' CenterFrequency is above 0.
    ''' </summary>
    Private Sub CalculateAntenna()
        ' Based on 468 (Constant) / Frequency (MHz) = 1/2-Wave Length in feet, computed in inches:

        Dim dblWavelengthInchesAt1MHz As Double = 11808

        ' Compute total length of antenna:
        Antenna.TotalLength.Length = 0.475 * dblWavelengthInchesAt1MHz / Antenna.CenterFrequency

        ' Half-wave center-feed, length of each leg:
        Antenna.LegLength.Length = Antenna.TotalLength.Length / 2.0F

        ' Off-center feed, length of short leg:
        Antenna.ShortLegLength.Length = Antenna.TotalLength.Length * Antenna.FeedPoint / 100.0F

        ' Off-center feed, length of long leg:
        Antenna.LongLegLength.Length = Antenna.TotalLength.Length - Antenna.ShortLegLength.Length

        ' Coaxial total length:
        Antenna.CoaxLength.Length = Antenna.TotalLength.Length * Antenna.VelocityFactor / 100.0F

        ' Length of each coax leg:
        Antenna.CoaxLegLength.Length = Antenna.LegLength.Length * Antenna.VelocityFactor / 100.0F

        ' Length of extension wire for each coax side:
        Antenna.ExtLength.Length = Antenna.LegLength.Length - Antenna.CoaxLegLength.Length

        ' Each call passes a field of Antenna ByRef, so Feet and Inches are written straight into
        ' the structure and Length itself is left unchanged. At 14.2 MHz the total becomes 32 ft
        ' 10.99 in and each leg 16 ft 5.49 in.
        Call CalculateLength(Antenna.TotalLength)
        Call CalculateLength(Antenna.LegLength)
        Call CalculateLength(Antenna.ShortLegLength)
        Call CalculateLength(Antenna.LongLegLength)
        Call CalculateLength(Antenna.CoaxLegLength)
        Call CalculateLength(Antenna.CoaxLength)
        Call CalculateLength(Antenna.ExtLength)
    End Sub

    ''' <summary>
    ''' Whole feet come from truncating Length / 12, and the remainder becomes Inches: 394.99 gives
    ''' Feet = 32 and Inches = 394.99 − 384 = 10.99. Int returns a Single that is converted to the
    ''' UInt16 Feet field, so Length must yield a foot count between 0 and 65535.
    ''' </summary>
    Private Sub CalculateLength(ByRef L As strucLength)
        L.Feet = Int(L.Length / 12.0F)
        L.Inches = (L.Length - (12 * L.Feet))
    End Sub

    ''' <summary>
    ''' Blanks every result label, including rows hidden for the current type, so figures from an
    ''' earlier type are not left behind when a row is shown again. The labels stay empty until the
    ''' next tick finds complete inputs.
    ''' </summary>
    Private Sub ClearDisplay()
        lblTotalFeet.Text = ""
        lblTotalInches.Text = ""

        lblResult2Feet.Text = ""
        lblResult2Inches.Text = ""

        lblResult3Feet.Text = ""
        lblResult3Inches.Text = ""

        lblResult4Feet.Text = ""
        lblResult4Inches.Text = ""
    End Sub

    ''' <summary>
    ''' Shows feet as a whole number and inches to two decimals. Rounding happens only in the
    ''' formatting, so a remainder of 11.996 inches displays as 12.00 beside the unchanged foot
    ''' count. Rows 2 to 4 are filled from the lengths that match the current type, and an unknown
    ''' type blanks everything.
    ''' </summary>
    Private Sub DisplayAntenna()
        lblTotalFeet.Text = Format(Antenna.TotalLength.Feet, "0")
        lblTotalInches.Text = Format(Antenna.TotalLength.Inches, "0.00")

        Select Case (Me.AntennaType)
            Case STD
                lblResult2Feet.Text = Format(Antenna.LegLength.Feet, "0")
                lblResult2Inches.Text = Format(Antenna.LegLength.Inches, "0.00")
            Case OCF
                lblResult2Feet.Text = Format(Antenna.ShortLegLength.Feet, "0")
                lblResult2Inches.Text = Format(Antenna.ShortLegLength.Inches, "0.00")
                lblResult3Feet.Text = Format(Antenna.LongLegLength.Feet, "0")
                lblResult3Inches.Text = Format(Antenna.LongLegLength.Inches, "0.00")
            Case COAX
                lblResult2Feet.Text = Format(Antenna.CoaxLength.Feet, "0")
                lblResult2Inches.Text = Format(Antenna.CoaxLength.Inches, "0.00")
                lblResult3Feet.Text = Format(Antenna.CoaxLegLength.Feet, "0")
                lblResult3Inches.Text = Format(Antenna.CoaxLegLength.Inches, "0.00")
                lblResult4Feet.Text = Format(Antenna.ExtLength.Feet, "0")
                lblResult4Inches.Text = Format(Antenna.ExtLength.Inches, "0.00")
            Case Else
                ' Clear Display
                ClearDisplay()
        End Select

    End Sub

    ''' <summary>
    ''' Builds a one-page PrintDocument whose PrintPage handler matches the current type, then shows
    ''' either the preview or the print dialog with it. The document is printed only if that dialog
    ''' returns OK, and it is disposed either way. For a type other than the three known ones no
    ''' handler is attached, and the page carries nothing.
    ''' </summary>
    Private Sub PrintAntennaDesignData(ByVal IsPreview As Boolean)
        Dim pd As New System.Drawing.Printing.PrintDocument

        Select Case Me.AntennaType
            Case STD
                ' A new document is created on every call, so handlers never pile up across
                ' prints.
                AddHandler pd.PrintPage, AddressOf pd_STD_PrintPage
            Case OCF
                AddHandler pd.PrintPage, AddressOf pd_OCF_PrintPage
            Case COAX
                AddHandler pd.PrintPage, AddressOf pd_Coax_PrintPage
        End Select

        Dim DoPrint As Boolean
        Dim PreviewResult As DialogResult
        Dim PrintResult As DialogResult

        ' The preview dialog renders the page by raising PrintPage itself. An OK result then sends
        ' the same document to the printer.
        If (IsPreview) Then
            dlgPrintPreview.Document = pd
            PreviewResult = dlgPrintPreview.ShowDialog
            DoPrint = (PreviewResult = System.Windows.Forms.DialogResult.OK)
        Else
            dlgPrint.Document = pd
            PrintResult = dlgPrint.ShowDialog
            DoPrint = (PrintResult = System.Windows.Forms.DialogResult.OK)
        End If

        ' Print the design sheet when the dialog has been accepted
        If (DoPrint) Then
            ' The wait cursor is shown only for the duration of the Print call.
            Me.Cursor = Cursors.WaitCursor
            pd.Print()
            Me.Cursor = Cursors.Default
        End If

        pd.Dispose()
    End Sub

    ''' <summary>
    ''' Draws the coaxial dipole build sheet on one page: a centred title and frequency, a fixed
    ''' diagram of two coax boxes with wire extensions and a feedline, labels and note markers, then
    ''' stacked text sections and a two-line footer. Diagram and text positions are fixed numbers;
    ''' MarginBounds is used only to centre the headings and footer and to place the footer
    ''' vertically. The values are those last calculated by the timer.
    ''' </summary>
    Private Sub pd_Coax_PrintPage(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim pen As Pen
        Dim PageLeft As Single
        Dim PageRight As Single
        Dim PageTop As Single
        Dim PageBottom As Single
        Dim strText As String = Nothing
        Dim CenterOfPage As Single
        Dim theStringFormat As New StringFormat
        Dim CurrX As Single
        Dim CurrY As Single
        Dim X1 As Single
        Dim Y1 As Single

        PageLeft = ev.MarginBounds.Left
        PageRight = ev.MarginBounds.Right
        PageTop = ev.MarginBounds.Top
        PageBottom = ev.MarginBounds.Bottom

        strText = Nothing

        pen = New Pen(Color.Black, 3)

        ' Draw the title using the larger printFont.
        strText = "Coaxial Dipole Antenna (Double-Bazooka)"
        printFont = New Font("Arial", 16, FontStyle.Bold)
        theStringFormat.Alignment = StringAlignment.Center
        ' CenterOfPage is the middle of the margin bounds, and Center alignment draws the string
        ' centred on that x.
        CenterOfPage = PageLeft + (((PageRight - PageLeft) / 2.0!))
        CurrY = TITLE_POS
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CenterOfPage, CurrY, theStringFormat)

        ' Draw the sub-title using the smaller printFont.
        strText = "Center Frequency = " & Format(Antenna.CenterFrequency, "0.000") & " MHz"
        printFont = New Font("Arial", 14, FontStyle.Bold)
        theStringFormat.Alignment = StringAlignment.Center
        CenterOfPage = PageLeft + (((PageRight - PageLeft) / 2.0!))
        CurrY = SUBTITLE_POS
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CenterOfPage, CurrY, theStringFormat)

        ' Left Side Extension
        X1 = LEFT_EXT_L
        Y1 = ANT_POS
        CurrX = LEFT_EXT_R
        CurrY = ANT_POS
        ev.Graphics.DrawLine(pen, X1, Y1, CurrX, CurrY)

        ' Left Side Coax
        X1 = LEFT_EXT_R
        ' DrawRectangle takes a width and height, so CurrX and CurrY hold sizes here, not an end
        ' point: 187.5 by 25, with the top at 237.5.
        Y1 = ANT_POS - (COAX_WIDTH / 2)
        CurrX = LEFT_COAX_R - LEFT_COAX_L
        CurrY = COAX_WIDTH
        ev.Graphics.DrawRectangle(pen, X1, Y1, CurrX, CurrY)

        ' Center Gap
        X1 = LEFT_COAX_R
        Y1 = ANT_POS
        CurrX = RIGHT_COAX_L
        CurrY = ANT_POS
        ev.Graphics.DrawLine(pen, X1, Y1, CurrX, CurrY)

        ' Right Side Coax
        X1 = RIGHT_COAX_L
        Y1 = ANT_POS - (COAX_WIDTH / 2)
        ' The right coax box is 200 wide (437.5 to 637.5) and meets the right extension at 637.5.
        CurrX = RIGHT_COAX_R - RIGHT_COAX_L
        CurrY = COAX_WIDTH
        ev.Graphics.DrawRectangle(pen, X1, Y1, CurrX, CurrY)

        ' Right Side Extension
        X1 = RIGHT_EXT_L
        Y1 = ANT_POS
        CurrX = RIGHT_EXT_R
        CurrY = ANT_POS
        ev.Graphics.DrawLine(pen, X1, Y1, CurrX, CurrY)

        ' Feedline
        X1 = FEEDLINE_L
        ' The feedline box starts half a coax width below FEEDLINE_T, at 287.5, and its height of
        ' 162.5 brings its bottom to FEEDLINE_B at 450.
        Y1 = FEEDLINE_T + (COAX_WIDTH / 2)
        CurrX = COAX_WIDTH
        CurrY = FEEDLINE_B - FEEDLINE_T - (COAX_WIDTH / 2)
        ev.Graphics.DrawRectangle(pen, X1, Y1, CurrX, CurrY)

        ' Two vertical leads join the bottom of the coax boxes (262.5) to the top of the feedline
        ' box (287.5) along its left and right edges.
        X1 = FEEDLINE_L
        Y1 = ANT_POS + (COAX_WIDTH / 2)
        CurrX = FEEDLINE_L
        CurrY = FEEDLINE_T + (COAX_WIDTH / 2)
        ev.Graphics.DrawLine(pen, X1, Y1, CurrX, CurrY)

        X1 = FEEDLINE_R
        Y1 = ANT_POS + (COAX_WIDTH / 2)
        CurrX = FEEDLINE_R
        CurrY = FEEDLINE_T + (COAX_WIDTH / 2)
        ev.Graphics.DrawLine(pen, X1, Y1, CurrX, CurrY)

        ' Draw Left L1
        strText = "L1"
        printFont = New Font("Times New Roman", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Center
        CurrX = (LEFT_COAX_L + LEFT_COAX_R) / 2
        ' Labels sit one font height below the bottom of the coax box. Centre alignment puts L1
        ' midway along each coax section, at 318.75 and 537.5.
        CurrY = ANT_POS + (COAX_WIDTH / 2) + printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Draw Right L1
        CurrX = (RIGHT_COAX_L + RIGHT_COAX_R) / 2
        CurrY = ANT_POS + (COAX_WIDTH / 2) + printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Draw Left L2
        strText = "L2"
        printFont = New Font("Times New Roman", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Center
        ' L2 is centred on each wire extension, at 175 and 687.5.
        CurrX = (LEFT_EXT_L + LEFT_EXT_R) / 2
        CurrY = ANT_POS + (COAX_WIDTH / 2) + printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Draw Right L2
        CurrX = (RIGHT_EXT_L + RIGHT_EXT_R) / 2
        CurrY = ANT_POS + (COAX_WIDTH / 2) + printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Left coax end note:
        strText = "Note #1"
        printFont = New Font("Times New Roman", 8, FontStyle.Italic)
        theStringFormat.Alignment = StringAlignment.Center
        CurrX = LEFT_COAX_L
        ' Note markers are raised 10 above the top of the coax box plus their own font height.
        ' Note #1 sits over each coax end that meets an extension (225 and 637.5), matching
        ' construction note 1.
        CurrY = (ANT_POS - (COAX_WIDTH / 2) - 10) - printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Right coax end note:
        strText = "Note #1"
        printFont = New Font("Times New Roman", 8, FontStyle.Italic)
        theStringFormat.Alignment = StringAlignment.Center
        CurrX = RIGHT_COAX_R
        CurrY = (ANT_POS - (COAX_WIDTH / 2) - 10) - printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Feedline note:
        strText = "Note #2"
        printFont = New Font("Times New Roman", 8, FontStyle.Italic)
        theStringFormat.Alignment = StringAlignment.Center
        ' Note #2 is centred over the feed point at 425, matching construction note 2.
        CurrX = ((FEEDLINE_L + FEEDLINE_R) / 2)
        CurrY = (ANT_POS - (COAX_WIDTH / 2) - 10) - printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Design Criteria
        strText = "DESIGN CRITERIA"
        printFont = New Font("Arial", 10, FontStyle.Underline)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        ' The text sections start at a fixed y of 475, just below the feedline box bottom at 450,
        ' and SUBTITLE_POS (150) doubles as their left edge. Each following line moves down by
        ' font heights: two before the first line under a heading, one between lines, and three
        ' before the next heading.
        CurrY = 475
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Center Frequency
        strText = "Center Frequency = " & Format(Antenna.CenterFrequency, "#,##0.000") & " MHz"
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Velocity Factor
        strText = "Velocity Factor of Coaxial Cable = " & Format(Antenna.VelocityFactor, "##0") & "%"
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Materials required
        strText = "MATERIALS REQUIRED"
        printFont = New Font("Arial", 10, FontStyle.Underline)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (3 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Materials round up by whole feet: one foot more than the coax section's foot count, and
        ' two feet more than twice the extension's foot count for the two wires. With a 21 ft 8.69
        ' in coax section and 5 ft 7.15 in extensions, this prints 22 ft of coax and 12 ft of
        ' wire.
        strText = Format(Antenna.CoaxLength.Feet + 1, "##0") & " ft. of 52-Ohm coaxial cable."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = Format((2 * Antenna.ExtLength.Feet) + 2, "##0") & " ft. of 12-gauge antenna wire."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Antenna Dimensions
        strText = "ANTENNA DIMENSIONS"
        printFont = New Font("Arial", 10, FontStyle.Underline)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (3 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "Total Length of Antenna = " & Format(Antenna.TotalLength.Feet, "##0") & " ft., " & Format(Antenna.TotalLength.Inches, "#0.00") & " in."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' The coaxial portion is the whole coax section, twice L1: 260.69 against 130.35 inches at
        ' 14.2 MHz and 66%.
        strText = "Total Length of Coaxial Portion of Antenna = " & Format(Antenna.CoaxLength.Feet, "##0") & " ft., " & Format(Antenna.CoaxLength.Inches, "#0.00") & " in."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "L1 = " & Format(Antenna.CoaxLegLength.Feet, "##0") & " ft., " & Format(Antenna.CoaxLegLength.Inches, "#0.00") & " in."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' L2 is the wire left after the coax leg is taken from the half-wave leg: 197.49 − 130.35
        ' = 67.15 inches, printed as 5 ft 7.15 in.
        strText = "L2 = " & Format(Antenna.ExtLength.Feet, "##0") & " ft., " & Format(Antenna.ExtLength.Inches, "#0.00") & " in."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Construction Notes
        strText = "CONSTRUCTION NOTES"
        printFont = New Font("Arial", 10, FontStyle.Underline)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (3 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "1."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Numbered notes use a hanging indent: the number is drawn at x 150 and its text at 175 on
        ' the same CurrY, and continuation lines step down one font height at 175.
        strText = "At the end of each coax leg, short the center conductor to the shield"
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = 175
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "and attach the wire extension."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = 175
        CurrY = CurrY + (printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "2."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "Cut the coax shield and attach the feedline to the shield of each coax leg."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = 175
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' First draw the DipoleDesigner application name.
        strText = "DipoleDesigner.exe by John Example, N0CALL"
        ' The footer is anchored to the bottom margin: the first line starts two font heights
        ' above MarginBounds.Bottom and the second one height above it, so both end at the margin
        ' whatever the paper size.
        printFont = New Font("Times New Roman", 8, FontStyle.Italic)
        theStringFormat.Alignment = StringAlignment.Center
        CenterOfPage = (PageLeft + PageRight) / 2.0!
        CurrY = PageBottom - (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CenterOfPage, CurrY, theStringFormat)

        ' Then draw the company name.
        strText = "Copyright " & MyCopyright & " -- Sample Radio Works"
        printFont = New Font("Times New Roman", 8, FontStyle.Italic)
        theStringFormat.Alignment = StringAlignment.Center
        CenterOfPage = (PageLeft + PageRight) / 2.0!
        CurrY = PageBottom - printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CenterOfPage, CurrY, theStringFormat)

        ' Set More pages property to false after printing the page.
        ev.HasMorePages = False

    End Sub


    ''' <summary>
    ''' Draws the off-center fed build sheet with the same page structure as the coaxial one. The
    ''' diagram is fixed: the left wire ends at the balun's left lead and the right wire runs from
    ''' the right lead to the far end, so it does not scale with FeedPoint. In the dimensions text,
    ''' L1 is the short leg and L2 the long leg.
    ''' </summary>
    Private Sub pd_OCF_PrintPage(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim pen As Pen
        Dim PageLeft As Single
        Dim PageRight As Single
        Dim PageTop As Single
        Dim PageBottom As Single
        Dim strText As String = Nothing
        Dim CenterOfPage As Single
        Dim theStringFormat As New StringFormat
        Dim CurrX As Single
        Dim CurrY As Single
        Dim X1 As Single
        Dim Y1 As Single

        PageLeft = ev.MarginBounds.Left
        PageRight = ev.MarginBounds.Right
        PageTop = ev.MarginBounds.Top
        PageBottom = ev.MarginBounds.Bottom

        strText = Nothing

        pen = New Pen(Color.Black, 3)

        ' Draw the title using the larger printFont.
        strText = "Windom Antenna"
        printFont = New Font("Arial", 16, FontStyle.Bold)
        theStringFormat.Alignment = StringAlignment.Center
        CenterOfPage = PageLeft + (((PageRight - PageLeft) / 2.0!))
        CurrY = TITLE_POS
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CenterOfPage, CurrY, theStringFormat)

        ' Draw the sub-title using the smaller printFont.
        strText = "Center Frequency = " & Format(Antenna.CenterFrequency, "0.000") & " MHz"
        printFont = New Font("Arial", 14, FontStyle.Bold)
        theStringFormat.Alignment = StringAlignment.Center
        CenterOfPage = PageLeft + (((PageRight - PageLeft) / 2.0!))
        CurrY = SUBTITLE_POS
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CenterOfPage, CurrY, theStringFormat)

        ' Left side
        X1 = LEFT_EXT_L
        Y1 = ANT_POS
        ' The wires meet two leads that drop from ANT_POS (250) to the balun top (275) at 260 and
        ' 290, 10 inside each edge.
        CurrX = BALUN_L + 10
        CurrY = ANT_POS
        ev.Graphics.DrawLine(pen, X1, Y1, CurrX, CurrY)

        ' Right side
        X1 = BALUN_R - 10
        Y1 = ANT_POS
        CurrX = RIGHT_EXT_R
        CurrY = ANT_POS
        ev.Graphics.DrawLine(pen, X1, Y1, CurrX, CurrY)

        ' Balun connections
        X1 = BALUN_R - 10
        Y1 = ANT_POS
        CurrX = BALUN_R - 10
        CurrY = BALUN_T
        ev.Graphics.DrawLine(pen, X1, Y1, CurrX, CurrY)

        X1 = BALUN_L + 10
        Y1 = ANT_POS
        CurrX = BALUN_L + 10
        CurrY = BALUN_T
        ev.Graphics.DrawLine(pen, X1, Y1, CurrX, CurrY)

        ' Draw the Balun
        X1 = BALUN_L
        Y1 = BALUN_T
        CurrX = BALUN_R - BALUN_L
        CurrY = BALUN_B - BALUN_T
        ev.Graphics.DrawRectangle(pen, X1, Y1, CurrX, CurrY)

        ' Feedline Connector
        X1 = ((BALUN_L + BALUN_R) / 2) - (COAX_WIDTH / 2)
        Y1 = BALUN_B
        CurrX = COAX_WIDTH
        CurrY = TITLE_POS
        ev.Graphics.DrawRectangle(pen, X1, Y1, CurrX, CurrY)

        ' Draw L1
        strText = "L1"
        printFont = New Font("Times New Roman", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Center
        ' L1 is centred between the left wire end and the balun (187.5), and L2 between the
        ' balun's right edge and the right end (518.75), both five units plus one font height
        ' below the wire.
        CurrX = (LEFT_EXT_L + BALUN_L) / 2
        CurrY = (ANT_POS + 5) + printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Draw L2
        strText = "L2"
        printFont = New Font("Times New Roman", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Center
        CurrX = (BALUN_R + RIGHT_EXT_R) / 2
        CurrY = (ANT_POS + 5) + printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Balun note:
        strText = "Note #1"
        printFont = New Font("Times New Roman", 8, FontStyle.Italic)
        theStringFormat.Alignment = StringAlignment.Center
        CurrX = (BALUN_L + BALUN_R) / 2
        ' The balun note is raised 17.5 plus its own font height above the wire and centred on the
        ' balun at 275.
        CurrY = (ANT_POS - 17.5) - printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)


        ' Design Criteria
        strText = "DESIGN CRITERIA"
        printFont = New Font("Arial", 10, FontStyle.Underline)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = 475
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Center Frequency
        strText = "Center Frequency = " & Format(Antenna.CenterFrequency, "#,##0.000") & " MHz"
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Feed Point Location
        strText = "Feed Point Position = " & Trim(Str(Antenna.FeedPoint)) & "% of total length from end"
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Materials required
        strText = "MATERIALS REQUIRED"
        printFont = New Font("Arial", 10, FontStyle.Underline)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (3 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "4:1 Balun"
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Wire for both legs comes from the total length: its foot count plus two, so a 32 ft
        ' 10.99 in antenna asks for 34 ft.
        strText = Format(Antenna.TotalLength.Feet + 2, "##0") & " ft. of 12-gauge antenna wire."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Antenna Dimensions
        strText = "ANTENNA DIMENSIONS"
        printFont = New Font("Arial", 10, FontStyle.Underline)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (3 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "Total Length of Antenna = " & Format(Antenna.TotalLength.Feet, "##0") & " ft., " & Format(Antenna.TotalLength.Inches, "#0.00") & " in."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' L1 is the short leg and L2 the long leg, matching FeedPoint as the percentage from the
        ' end. At 14.2 MHz with 33% they print as 10 ft 10.35 in and 22 ft 0.64 in.
        strText = "L1 = " & Format(Antenna.ShortLegLength.Feet, "##0") & " ft., " & Format(Antenna.ShortLegLength.Inches, "#0.00") & " in."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "L2 = " & Format(Antenna.LongLegLength.Feet, "##0") & " ft., " & Format(Antenna.LongLegLength.Inches, "#0.00") & " in."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Construction Notes
        strText = "CONSTRUCTION NOTES"
        printFont = New Font("Arial", 10, FontStyle.Underline)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (3 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "1."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "Attach the short leg of the antenna to one balun terminal,"
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = 175
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "attach the long leg of the antenna to the other balun terminal,"
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = 175
        CurrY = CurrY + (printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "and attach the feedline to the balun coax connector."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = 175
        CurrY = CurrY + (printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' First draw the DipoleDesigner application name.
        strText = "DipoleDesigner.exe by John Example, N0CALL"
        printFont = New Font("Times New Roman", 8, FontStyle.Italic)
        theStringFormat.Alignment = StringAlignment.Center
        CenterOfPage = (PageLeft + PageRight) / 2.0!
        CurrY = PageBottom - (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CenterOfPage, CurrY, theStringFormat)

        ' Then draw the company name.
        strText = "Copyright " & MyCopyright & " -- Sample Radio Works"
        printFont = New Font("Times New Roman", 8, FontStyle.Italic)
        theStringFormat.Alignment = StringAlignment.Center
        CenterOfPage = (PageLeft + PageRight) / 2.0!
        CurrY = PageBottom - printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CenterOfPage, CurrY, theStringFormat)

        ' Set More pages property to false after printing the page.
        ev.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Draws the standard half-wave build sheet with the same page structure as the other two: two
    ''' equal wire legs with a gap at the feed point and the feedline box below it, followed by the
    ''' total and leg lengths and one construction note.
    ''' </summary>
    Private Sub pd_STD_PrintPage(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim pen As Pen
        Dim PageLeft As Single
        Dim PageRight As Single
        Dim PageTop As Single
        Dim PageBottom As Single
        Dim strText As String = Nothing
        Dim CenterOfPage As Single
        Dim theStringFormat As New StringFormat
        Dim CurrX As Single
        Dim CurrY As Single
        Dim X1 As Single
        Dim Y1 As Single

        PageLeft = ev.MarginBounds.Left
        PageRight = ev.MarginBounds.Right
        PageTop = ev.MarginBounds.Top
        PageBottom = ev.MarginBounds.Bottom

        strText = Nothing

        pen = New Pen(Color.Black, 3)

        ' Draw the title using the larger printFont.
        strText = "Standard 1/2-Wavelength Dipole Antenna"
        printFont = New Font("Arial", 16, FontStyle.Bold)
        theStringFormat.Alignment = StringAlignment.Center
        CenterOfPage = PageLeft + (((PageRight - PageLeft) / 2.0!))
        CurrY = TITLE_POS
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CenterOfPage, CurrY, theStringFormat)

        ' Draw the sub-title using the smaller printFont.
        strText = "Center Frequency = " & Format(Antenna.CenterFrequency, "0.000") & " MHz"
        printFont = New Font("Arial", 14, FontStyle.Bold)
        theStringFormat.Alignment = StringAlignment.Center
        CenterOfPage = PageLeft + (((PageRight - PageLeft) / 2.0!))
        CurrY = SUBTITLE_POS
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CenterOfPage, CurrY, theStringFormat)

        ' Left side
        X1 = LEFT_SIDE_L
        Y1 = ANT_POS
        CurrX = LEFT_SIDE_R
        CurrY = ANT_POS
        ev.Graphics.DrawLine(pen, X1, Y1, CurrX, CurrY)

        ' Right side
        X1 = RIGHT_SIDE_L
        Y1 = ANT_POS
        CurrX = RIGHT_SIDE_R
        CurrY = ANT_POS
        ev.Graphics.DrawLine(pen, X1, Y1, CurrX, CurrY)

        ' Feedline
        X1 = LEFT_SIDE_R
        Y1 = ANT_POS
        CurrX = LEFT_SIDE_R
        CurrY = FEEDLINE_T
        ev.Graphics.DrawLine(pen, X1, Y1, CurrX, CurrY)

        X1 = RIGHT_SIDE_L
        Y1 = ANT_POS
        CurrX = RIGHT_SIDE_L
        CurrY = FEEDLINE_T
        ev.Graphics.DrawLine(pen, X1, Y1, CurrX, CurrY)

        X1 = FEEDLINE_L
        Y1 = FEEDLINE_T
        CurrX = COAX_WIDTH
        ' The box is 25 wide and 175 tall, from FEEDLINE_T at 275 down to FEEDLINE_B at 450.
        CurrY = FEEDLINE_B - FEEDLINE_T
        ev.Graphics.DrawRectangle(pen, X1, Y1, CurrX, CurrY)

        ' Draw L
        strText = "L"
        printFont = New Font("Times New Roman", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Center
        ' L is centred on each 300-wide leg: 125 + 150 = 275 and 437.5 + 150 = 587.5. The second
        ' label reuses the same text and y.
        CurrX = LEFT_SIDE_L + 150
        CurrY = (ANT_POS + 5) + printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)
        CurrX = RIGHT_SIDE_L + 150
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Feed point note:
        strText = "Note #1"
        printFont = New Font("Times New Roman", 8, FontStyle.Italic)
        theStringFormat.Alignment = StringAlignment.Center
        ' The feed-point note is centred at FEEDLINE_C, the middle of the feedline box.
        CurrX = FEEDLINE_C
        CurrY = (ANT_POS - 17.5) - printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Design Criteria
        strText = "DESIGN CRITERIA"
        printFont = New Font("Arial", 10, FontStyle.Underline)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = 475
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Center Frequency
        strText = "Center Frequency = " & Format(Antenna.CenterFrequency, "#,##0.000") & " MHz"
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Materials required
        strText = "MATERIALS REQUIRED"
        printFont = New Font("Arial", 10, FontStyle.Underline)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (3 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Same allowance as the off-center sheet: the total foot count plus two feet of wire for
        ' both legs.
        strText = Format(Antenna.TotalLength.Feet + 2, "##0") & " ft. of 12-gauge antenna wire."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Antenna Dimensions
        strText = "ANTENNA DIMENSIONS"
        printFont = New Font("Arial", 10, FontStyle.Underline)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (3 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "Total Length of Antenna = " & Format(Antenna.TotalLength.Feet, "##0") & " ft., " & Format(Antenna.TotalLength.Inches, "#0.00") & " in."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' The leg line steps down two font heights, leaving a blank line after the total; the
        ' other sheets step down one here.
        strText = "L = " & Format(Antenna.LegLength.Feet, "##0") & " ft., " & Format(Antenna.LegLength.Inches, "#0.00") & " in."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' Construction Notes
        strText = "CONSTRUCTION NOTES"
        printFont = New Font("Arial", 10, FontStyle.Underline)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (3 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "1."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = SUBTITLE_POS
        CurrY = CurrY + (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "Attach the center conductor of the feedline to the one side of the antenna,"
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = 175
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        strText = "and attach the shield of the feedline to the other side."
        printFont = New Font("Arial", 10, FontStyle.Regular)
        theStringFormat.Alignment = StringAlignment.Near
        CurrX = 175
        CurrY = CurrY + (printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CurrX, CurrY, theStringFormat)

        ' First draw the DipoleDesigner application name.
        strText = "DipoleDesigner.exe by John Example, N0CALL"
        printFont = New Font("Times New Roman", 8, FontStyle.Italic)
        theStringFormat.Alignment = StringAlignment.Center
        CenterOfPage = (PageLeft + PageRight) / 2.0!
        CurrY = PageBottom - (2 * printFont.Height)
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CenterOfPage, CurrY, theStringFormat)

        ' Then draw the company name.
        strText = "Copyright " & MyCopyright & " -- Sample Radio Works"
        printFont = New Font("Times New Roman", 8, FontStyle.Italic)
        theStringFormat.Alignment = StringAlignment.Center
        CenterOfPage = (PageLeft + PageRight) / 2.0!
        CurrY = PageBottom - printFont.Height
        ev.Graphics.DrawString(strText, printFont, System.Drawing.Brushes.Black, CenterOfPage, CurrY, theStringFormat)

        ' Set More pages property to false after printing the page.
        ev.HasMorePages = False
    End Sub

#End Region

End Class
