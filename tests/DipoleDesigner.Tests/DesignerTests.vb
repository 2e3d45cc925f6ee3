Imports System.Reflection

''' <summary>
''' Drives the main window through its own controls: each test opens a window with DesignerHost,
''' sets the frequency and second value, runs the timer tick by hand, and then checks the feet and
''' inch labels, box colours and toolbar state that the tick leaves. Dialogs opened by toolbar
''' buttons run a modal loop, so FormWatcher reads and closes them while that loop runs. Every test
''' closes its window at the end, except the exit test, where the window's exit button hides it.
''' </summary>
Public Class DesignerTests

    ''' <summary>
    ''' Three fields, so this matches text built with Version.ToString(3).
    ''' </summary>
    Private Shared ReadOnly ProgramVersion As String = GetType(frmDipoleDesigner).Assembly.GetName().Version.ToString(3)

    ''' <summary>
    ''' Labels are compared as text, so each expected value carries the form's own formatting of
    ''' inches to two decimals.
    ''' </summary>
    Private Shared Sub AssertRow(ByVal Feet As Label, ByVal Inches As Label, ByVal strFeet As String, ByVal strInches As String)
        Assert.Equal(strFeet, Feet.Text)
        Assert.Equal(strInches, Inches.Text)
    End Sub

    <Fact>
    Public Sub StartShowsDonationScreenSplashThenStandardWindow()
        Dim frm As New frmDipoleDesigner
        ' Both watchers are ticked during Show. The donation dialog opened by Load and the splash
        ' wait each run a message loop, and that loop lets the watchers read the forms. The
        ' watcher closes the modal donation form but leaves the splash open.
        Using donation As New FormWatcher(Of frmAboutWithDonations)(Function(f) f.lblDonations.Text),
              splash As New FormWatcher(Of frmSplash)(Function(f) f.lblProgramName.Text & " " & f.lblInfo.Text)
            frm.Show()
            Assert.Contains("donation", donation.Result)
            Assert.Contains("DipoleDesigner Version " & ProgramVersion, splash.Result)
        End Using
        ' By the time Show returns, the window's start-up has closed the splash itself.
        Assert.False(Application.OpenForms.OfType(Of frmSplash).Any())
        Assert.Equal("DipoleDesigner by N0CALL (v" & ProgramVersion & ")", frm.Text)
        Assert.Equal("Standard Half-Wave Dipole", frm.lblTitle.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub StandardDesignAt7MHz()
        Dim frm As frmDipoleDesigner = OpenDesign(Function(f) f.tsbtnSTD, "")
        ' 66 ft 9.26 in is 801.26 in. The next row is exactly half of that: 400.63 in, or 33 ft
        ' 4.63 in.
        AssertRow(frm.lblTotalFeet, frm.lblTotalInches, "66", "9.26")
        AssertRow(frm.lblResult2Feet, frm.lblResult2Inches, "33", "4.63")
        frm.Close()
    End Sub

    <Fact>
    Public Sub OffCentreFedDesignClampsFeedPointTo49()
        Dim frm As frmDipoleDesigner = OpenDesign(Function(f) f.tsbtnOCF, "25")
        ' At 25% the short leg is 0.25 × 801.26 = 200.31 in (16 ft 8.31 in), and the long leg is
        ' the remaining 600.94 in (50 ft 0.94 in).
        AssertRow(frm.lblResult2Feet, frm.lblResult2Inches, "16", "8.31")
        AssertRow(frm.lblResult3Feet, frm.lblResult3Inches, "50", "0.94")
        Assert.Equal(Color.White, frm.txtParameter2.BackColor)

        frm.txtParameter2.Text = "60"
        Tick(frm)
        ' 60 is over the limit, so the tick writes 49 back into the box and marks it yellow. The
        ' legs follow: 0.49 × 801.26 ≈ 392.62 in (32 ft 8.62 in) and 408.64 in (34 ft 0.64 in).
        Assert.Equal("49", frm.txtParameter2.Text)
        Assert.Equal(Color.Yellow, frm.txtParameter2.BackColor)
        AssertRow(frm.lblResult2Feet, frm.lblResult2Inches, "32", "8.62")
        AssertRow(frm.lblResult3Feet, frm.lblResult3Inches, "34", "0.64")

        ' The clamp marker stays on later ticks until the box is edited.
        Tick(frm)
        Assert.Equal(Color.Yellow, frm.txtParameter2.BackColor)
        frm.txtParameter2.Text = "4"
        Tick(frm)
        Assert.Equal(Color.White, frm.txtParameter2.BackColor)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CoaxialDesignClampsVelocityFactorTo99()
        Dim frm As frmDipoleDesigner = OpenDesign(Function(f) f.tsbtnCoax, "66")
        AssertRow(frm.lblTotalFeet, frm.lblTotalInches, "66", "9.26")
        ' At 66% the coax section is 0.66 × 801.26 ≈ 528.83 in, and the next row is half of it.
        ' Each wire extension gets half of what is left: (801.26 − 528.83) / 2 ≈ 136.21 in, or 11
        ' ft 4.21 in.
        AssertRow(frm.lblResult2Feet, frm.lblResult2Inches, "44", "0.83")
        AssertRow(frm.lblResult3Feet, frm.lblResult3Inches, "22", "0.41")
        AssertRow(frm.lblResult4Feet, frm.lblResult4Inches, "11", "4.21")

        frm.txtParameter2.Text = "150"
        Tick(frm)
        Assert.Equal("99", frm.txtParameter2.Text)
        Assert.Equal(Color.Yellow, frm.txtParameter2.BackColor)
        ' At the 99% clamp, (801.26 − 0.99 × 801.26) / 2 ≈ 4.01 in for each extension.
        AssertRow(frm.lblResult4Feet, frm.lblResult4Inches, "0", "4.01")
        frm.Close()
    End Sub

    <Fact>
    Public Sub SwitchingTypeLaysOutFormAndBlanksResults()
        Dim frm As frmDipoleDesigner = OpenDesigner()
        Assert.False(frm.txtParameter2.Visible)
        Assert.False(frm.lblResult3.Visible)
        frm.txtFrequency.Text = "7"
        Tick(frm)

        frm.tsbtnOCF.PerformClick()
        Assert.Equal("Off-Center Fed Dipole", frm.lblTitle.Text)
        Assert.Equal("Feed Point Position (% from end)", frm.lblParameter2.Text)
        Assert.Equal("Length of Short Leg", frm.lblResult2.Text)
        Assert.True(frm.txtParameter2.Visible)
        Assert.True(frm.lblResult3.Visible)
        Assert.False(frm.lblResult4.Visible)
        ' Changing the type blanks the results until the next tick recalculates them.
        Assert.Equal("", frm.lblTotalFeet.Text)
        Assert.Equal(Color.LightCyan, frm.tsbtnOCF.BackColor)

        frm.tsbtnCoax.PerformClick()
        Assert.Equal("Coaxial Dipole", frm.lblTitle.Text)
        Assert.Equal("Velocity Factor (%)", frm.lblParameter2.Text)
        Assert.Equal("Length of Each Wire Extension", frm.lblResult4.Text)
        Assert.True(frm.lblResult4.Visible)

        frm.txtParameter2.Text = "66"
        frm.tsbtnSTD.PerformClick()
        Assert.Equal("Standard Half-Wave Dipole", frm.lblTitle.Text)
        ' Choosing the standard type also empties the second value box, which it does not use.
        Assert.Equal("", frm.txtParameter2.Text)
        Assert.False(frm.txtParameter2.Visible)
        Assert.False(frm.lblResult4.Visible)

        ' The frequency stays stored, so the next tick shows the standard design again.
        Tick(frm)
        AssertRow(frm.lblResult2Feet, frm.lblResult2Inches, "33", "4.63")
        frm.Close()
    End Sub

    <Fact>
    Public Sub InputRulesFilterKeysAndGatePrinting()
        Dim frm As frmDipoleDesigner = OpenDesigner()
        Dim OnKeyPress As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Calls the box's own KeyPress handling through the protected OnKeyPress; Handled set to
        ' True means the key is dropped.
        Dim IsSwallowed = Function(box As TextBox, key As Char)
                              Dim e As New KeyPressEventArgs(key)
                              OnKeyPress.Invoke(box, {e})
                              Return e.Handled
                          End Function

        ' The frequency box accepts digits, the decimal point and backspace, and drops letters and
        ' the minus sign.
        Assert.False(IsSwallowed(frm.txtFrequency, "7"c))
        Assert.False(IsSwallowed(frm.txtFrequency, "."c))
        Assert.False(IsSwallowed(frm.txtFrequency, ChrW(Keys.Back)))
        Assert.True(IsSwallowed(frm.txtFrequency, "a"c))
        Assert.True(IsSwallowed(frm.txtFrequency, "-"c))
        Assert.False(IsSwallowed(frm.txtParameter2, "5"c))
        ' The second value box accepts whole numbers only, so it drops the point.
        Assert.True(IsSwallowed(frm.txtParameter2, "."c))

        Tick(frm)
        ' An empty frequency marks the box pink and turns off both printing buttons.
        Assert.Equal(Color.LightPink, frm.txtFrequency.BackColor)
        Assert.False(frm.tsbtnPrint.Enabled)
        Assert.False(frm.tsbtnPreview.Enabled)

        ' A lone point reads as zero.
        frm.txtFrequency.Text = "."
        Tick(frm)
        Assert.Equal(Color.LightPink, frm.txtFrequency.BackColor)

        frm.txtFrequency.Text = "7"
        Tick(frm)
        Assert.Equal(Color.White, frm.txtFrequency.BackColor)
        Assert.True(frm.tsbtnPrint.Enabled)
        Assert.True(frm.tsbtnPreview.Enabled)

        ' The off-centre fed design also needs its feed point.
        frm.tsbtnOCF.PerformClick()
        Tick(frm)
        ' The frequency is valid here, but the empty feed point alone keeps printing off and the
        ' results blank.
        Assert.Equal(Color.LightPink, frm.txtParameter2.BackColor)
        Assert.False(frm.tsbtnPrint.Enabled)
        Assert.Equal("", frm.lblTotalFeet.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub HelpShowsHelpFile()
        Dim frm As frmDipoleDesigner = OpenDesigner()
        Using help As New FormWatcher(Of frmHelp)(Function(f) f.txtHelp.Text)
            ' The help dialog is modal, so this click returns only after the watcher has read the
            ' dialog and closed it.
            frm.tsbtnHelp.PerformClick()
            Assert.Contains("limited to 49%", help.Result)
            Assert.Contains("Print Preview", help.Result)
        End Using
        frm.Close()
    End Sub

    <Fact>
    Public Sub AboutShowsVersion()
        Dim frm As frmDipoleDesigner = OpenDesigner()
        Using about As New FormWatcher(Of frmAboutWithDonations)(Function(f) f.lblInfo.Text)
            frm.tsbtnAbout.PerformClick()
            Assert.Contains("Version " & ProgramVersion, about.Result)
        End Using
        frm.Close()
    End Sub

    <Fact>
    Public Sub ExitSavesWindowPosition()
        Dim frm As frmDipoleDesigner = OpenDesigner()
        ' Load put the window where the settings file says; the new X always differs from that.
        Dim ptNew As New Point((frm.Location.X Mod 200) + 1, 45)
        frm.Location = ptNew
        frm.tsbtnExit.PerformClick()
        ' The exit button closes the main window.
        Assert.False(frm.Visible)

        ' Reload reads the stored settings again, so a match shows that exiting saved the moved
        ' position and did not just keep it in memory.
        Global.DipoleDesigner.My.MySettings.Default.Reload()
        Assert.Equal(ptNew, Global.DipoleDesigner.My.MySettings.Default.WindowPosition)
    End Sub

End Class
