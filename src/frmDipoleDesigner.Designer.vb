<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDipoleDesigner
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDipoleDesigner))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.tsMain = New System.Windows.Forms.ToolStrip()
        Me.tsbtnExit = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnMinimize = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnAbout = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnHelp = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSTD = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnOCF = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnCoax = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnPreview = New System.Windows.Forms.ToolStripButton()
        Me.pnlParameters = New System.Windows.Forms.Panel()
        Me.txtParameter2 = New System.Windows.Forms.TextBox()
        Me.lblParameter2 = New System.Windows.Forms.Label()
        Me.txtFrequency = New System.Windows.Forms.TextBox()
        Me.lblFrequency = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlResults = New System.Windows.Forms.Panel()
        Me.lblResult4InchesLabel = New System.Windows.Forms.Label()
        Me.lblResultsTitle = New System.Windows.Forms.Label()
        Me.lblResult4Inches = New System.Windows.Forms.Label()
        Me.lblOverallLength = New System.Windows.Forms.Label()
        Me.lblResult4FeetLabel = New System.Windows.Forms.Label()
        Me.lblResult2 = New System.Windows.Forms.Label()
        Me.lblResult4Feet = New System.Windows.Forms.Label()
        Me.lblResult3 = New System.Windows.Forms.Label()
        Me.lblResult4 = New System.Windows.Forms.Label()
        Me.lblTotalFeet = New System.Windows.Forms.Label()
        Me.lblResult3InchesLabel = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblResult3Inches = New System.Windows.Forms.Label()
        Me.lblTotalInches = New System.Windows.Forms.Label()
        Me.lblResult3FeetLabel = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblResult3Feet = New System.Windows.Forms.Label()
        Me.lblResult2Feet = New System.Windows.Forms.Label()
        Me.lblResult2InchesLabel = New System.Windows.Forms.Label()
        Me.lblResult2FeetLabel = New System.Windows.Forms.Label()
        Me.lblResult2Inches = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.dlgPrintPreview = New System.Windows.Forms.PrintPreviewDialog()
        Me.dlgPrint = New System.Windows.Forms.PrintDialog()
        Me.tsMain.SuspendLayout()
        Me.pnlParameters.SuspendLayout()
        Me.pnlResults.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsMain
        '
        Me.tsMain.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnExit, Me.tsbtnMinimize, Me.tsbtnAbout, Me.tsbtnHelp, Me.tsbtnSTD, Me.tsbtnOCF, Me.tsbtnCoax, Me.ToolStripSeparator1, Me.tsbtnPrint, Me.tsbtnPreview})
        Me.tsMain.Location = New System.Drawing.Point(0, 0)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(682, 25)
        Me.tsMain.TabIndex = 31
        Me.tsMain.Text = "ToolStrip1"
        '
        'tsbtnExit
        '
        Me.tsbtnExit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnExit.Image = My.Resources.Resources.exit_red
        Me.tsbtnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnExit.Name = "tsbtnExit"
        Me.tsbtnExit.Size = New System.Drawing.Size(94, 22)
        Me.tsbtnExit.Text = "Exit Program"
        Me.tsbtnExit.ToolTipText = "Close program."
        '
        'tsbtnMinimize
        '
        Me.tsbtnMinimize.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnMinimize.Image = My.Resources.Resources.minimize_gray
        Me.tsbtnMinimize.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnMinimize.Name = "tsbtnMinimize"
        Me.tsbtnMinimize.Size = New System.Drawing.Size(76, 22)
        Me.tsbtnMinimize.Text = "Minimize"
        Me.tsbtnMinimize.ToolTipText = "Minimize to task bar."
        '
        'tsbtnAbout
        '
        Me.tsbtnAbout.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnAbout.Image = My.Resources.Resources.info_blue
        Me.tsbtnAbout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAbout.Name = "tsbtnAbout"
        Me.tsbtnAbout.Size = New System.Drawing.Size(60, 22)
        Me.tsbtnAbout.Text = "About"
        Me.tsbtnAbout.ToolTipText = "Display program information."
        '
        'tsbtnHelp
        '
        Me.tsbtnHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnHelp.Image = My.Resources.Resources.help_olive
        Me.tsbtnHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnHelp.Name = "tsbtnHelp"
        Me.tsbtnHelp.Size = New System.Drawing.Size(52, 22)
        Me.tsbtnHelp.Text = "Help"
        Me.tsbtnHelp.ToolTipText = "Display program help file."
        '
        'tsbtnSTD
        '
        Me.tsbtnSTD.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnSTD.Image = CType(resources.GetObject("tsbtnSTD.Image"), System.Drawing.Image)
        Me.tsbtnSTD.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSTD.Name = "tsbtnSTD"
        Me.tsbtnSTD.Size = New System.Drawing.Size(32, 22)
        Me.tsbtnSTD.Text = "STD"
        Me.tsbtnSTD.ToolTipText = "Standard half-wave dipole."
        '
        'tsbtnOCF
        '
        Me.tsbtnOCF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnOCF.Image = CType(resources.GetObject("tsbtnOCF.Image"), System.Drawing.Image)
        Me.tsbtnOCF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnOCF.Name = "tsbtnOCF"
        Me.tsbtnOCF.Size = New System.Drawing.Size(34, 22)
        Me.tsbtnOCF.Text = "OCF"
        Me.tsbtnOCF.ToolTipText = "Off-center fed dipole."
        '
        'tsbtnCoax
        '
        Me.tsbtnCoax.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnCoax.Image = CType(resources.GetObject("tsbtnCoax.Image"), System.Drawing.Image)
        Me.tsbtnCoax.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCoax.Name = "tsbtnCoax"
        Me.tsbtnCoax.Size = New System.Drawing.Size(37, 22)
        Me.tsbtnCoax.Text = "Coax"
        Me.tsbtnCoax.ToolTipText = "Coaxial dipole."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbtnPrint
        '
        Me.tsbtnPrint.Image = My.Resources.Resources.printer_blue
        Me.tsbtnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPrint.Name = "tsbtnPrint"
        Me.tsbtnPrint.Size = New System.Drawing.Size(52, 22)
        Me.tsbtnPrint.Text = "Print"
        Me.tsbtnPrint.ToolTipText = "Print antenna instruction sheet."
        '
        'tsbtnPreview
        '
        Me.tsbtnPreview.Image = My.Resources.Resources.printer_blue_yellow
        Me.tsbtnPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPreview.Name = "tsbtnPreview"
        Me.tsbtnPreview.Size = New System.Drawing.Size(96, 22)
        Me.tsbtnPreview.Text = "Print Preview"
        Me.tsbtnPreview.ToolTipText = "Preview antenna instruction sheet."
        '
        'pnlParameters
        '
        Me.pnlParameters.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlParameters.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlParameters.Controls.Add(Me.txtParameter2)
        Me.pnlParameters.Controls.Add(Me.lblParameter2)
        Me.pnlParameters.Controls.Add(Me.txtFrequency)
        Me.pnlParameters.Controls.Add(Me.lblFrequency)
        Me.pnlParameters.Controls.Add(Me.Label3)
        Me.pnlParameters.Location = New System.Drawing.Point(12, 81)
        Me.pnlParameters.Name = "pnlParameters"
        Me.pnlParameters.Size = New System.Drawing.Size(306, 186)
        Me.pnlParameters.TabIndex = 61
        '
        'txtParameter2
        '
        Me.txtParameter2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtParameter2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParameter2.Location = New System.Drawing.Point(230, 98)
        Me.txtParameter2.Name = "txtParameter2"
        Me.txtParameter2.Size = New System.Drawing.Size(60, 26)
        Me.txtParameter2.TabIndex = 15
        Me.txtParameter2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblParameter2
        '
        Me.lblParameter2.Location = New System.Drawing.Point(14, 100)
        Me.lblParameter2.Name = "lblParameter2"
        Me.lblParameter2.Size = New System.Drawing.Size(210, 22)
        Me.lblParameter2.TabIndex = 14
        Me.lblParameter2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFrequency
        '
        Me.txtFrequency.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFrequency.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrequency.Location = New System.Drawing.Point(230, 56)
        Me.txtFrequency.Name = "txtFrequency"
        Me.txtFrequency.Size = New System.Drawing.Size(60, 26)
        Me.txtFrequency.TabIndex = 12
        Me.txtFrequency.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFrequency
        '
        Me.lblFrequency.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrequency.Location = New System.Drawing.Point(20, 60)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(204, 20)
        Me.lblFrequency.TabIndex = 11
        Me.lblFrequency.Text = "Center Frequency (MHz)"
        Me.lblFrequency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.PowderBlue
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(278, 32)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Antenna Design Parameters"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlResults
        '
        Me.pnlResults.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlResults.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlResults.Controls.Add(Me.lblResult4InchesLabel)
        Me.pnlResults.Controls.Add(Me.lblResultsTitle)
        Me.pnlResults.Controls.Add(Me.lblResult4Inches)
        Me.pnlResults.Controls.Add(Me.lblOverallLength)
        Me.pnlResults.Controls.Add(Me.lblResult4FeetLabel)
        Me.pnlResults.Controls.Add(Me.lblResult2)
        Me.pnlResults.Controls.Add(Me.lblResult4Feet)
        Me.pnlResults.Controls.Add(Me.lblResult3)
        Me.pnlResults.Controls.Add(Me.lblResult4)
        Me.pnlResults.Controls.Add(Me.lblTotalFeet)
        Me.pnlResults.Controls.Add(Me.lblResult3InchesLabel)
        Me.pnlResults.Controls.Add(Me.Label32)
        Me.pnlResults.Controls.Add(Me.lblResult3Inches)
        Me.pnlResults.Controls.Add(Me.lblTotalInches)
        Me.pnlResults.Controls.Add(Me.lblResult3FeetLabel)
        Me.pnlResults.Controls.Add(Me.Label30)
        Me.pnlResults.Controls.Add(Me.lblResult3Feet)
        Me.pnlResults.Controls.Add(Me.lblResult2Feet)
        Me.pnlResults.Controls.Add(Me.lblResult2InchesLabel)
        Me.pnlResults.Controls.Add(Me.lblResult2FeetLabel)
        Me.pnlResults.Controls.Add(Me.lblResult2Inches)
        Me.pnlResults.Location = New System.Drawing.Point(324, 81)
        Me.pnlResults.Name = "pnlResults"
        Me.pnlResults.Size = New System.Drawing.Size(344, 186)
        Me.pnlResults.TabIndex = 62
        '
        'lblResult4InchesLabel
        '
        Me.lblResult4InchesLabel.Location = New System.Drawing.Point(312, 144)
        Me.lblResult4InchesLabel.Name = "lblResult4InchesLabel"
        Me.lblResult4InchesLabel.Size = New System.Drawing.Size(18, 20)
        Me.lblResult4InchesLabel.TabIndex = 19
        Me.lblResult4InchesLabel.Text = "in"
        Me.lblResult4InchesLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResultsTitle
        '
        Me.lblResultsTitle.BackColor = System.Drawing.Color.PowderBlue
        Me.lblResultsTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResultsTitle.Location = New System.Drawing.Point(12, 8)
        Me.lblResultsTitle.Name = "lblResultsTitle"
        Me.lblResultsTitle.Size = New System.Drawing.Size(316, 32)
        Me.lblResultsTitle.TabIndex = 0
        Me.lblResultsTitle.Text = "Antenna Design Results"
        Me.lblResultsTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResult4Inches
        '
        Me.lblResult4Inches.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblResult4Inches.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult4Inches.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult4Inches.Location = New System.Drawing.Point(246, 141)
        Me.lblResult4Inches.Name = "lblResult4Inches"
        Me.lblResult4Inches.Size = New System.Drawing.Size(60, 22)
        Me.lblResult4Inches.TabIndex = 18
        Me.lblResult4Inches.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOverallLength
        '
        Me.lblOverallLength.Location = New System.Drawing.Point(12, 61)
        Me.lblOverallLength.Name = "lblOverallLength"
        Me.lblOverallLength.Size = New System.Drawing.Size(172, 20)
        Me.lblOverallLength.TabIndex = 0
        Me.lblOverallLength.Text = "Overall Length"
        Me.lblOverallLength.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResult4FeetLabel
        '
        Me.lblResult4FeetLabel.Location = New System.Drawing.Point(225, 143)
        Me.lblResult4FeetLabel.Name = "lblResult4FeetLabel"
        Me.lblResult4FeetLabel.Size = New System.Drawing.Size(15, 20)
        Me.lblResult4FeetLabel.TabIndex = 17
        Me.lblResult4FeetLabel.Text = "ft"
        Me.lblResult4FeetLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResult2
        '
        Me.lblResult2.Location = New System.Drawing.Point(12, 89)
        Me.lblResult2.Name = "lblResult2"
        Me.lblResult2.Size = New System.Drawing.Size(172, 20)
        Me.lblResult2.TabIndex = 1
        Me.lblResult2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResult4Feet
        '
        Me.lblResult4Feet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblResult4Feet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult4Feet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult4Feet.Location = New System.Drawing.Point(182, 142)
        Me.lblResult4Feet.Name = "lblResult4Feet"
        Me.lblResult4Feet.Size = New System.Drawing.Size(40, 22)
        Me.lblResult4Feet.TabIndex = 16
        Me.lblResult4Feet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResult3
        '
        Me.lblResult3.Location = New System.Drawing.Point(12, 113)
        Me.lblResult3.Name = "lblResult3"
        Me.lblResult3.Size = New System.Drawing.Size(172, 20)
        Me.lblResult3.TabIndex = 2
        Me.lblResult3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResult4
        '
        Me.lblResult4.Location = New System.Drawing.Point(12, 141)
        Me.lblResult4.Name = "lblResult4"
        Me.lblResult4.Size = New System.Drawing.Size(172, 20)
        Me.lblResult4.TabIndex = 15
        Me.lblResult4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalFeet
        '
        Me.lblTotalFeet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotalFeet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalFeet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalFeet.Location = New System.Drawing.Point(182, 58)
        Me.lblTotalFeet.Name = "lblTotalFeet"
        Me.lblTotalFeet.Size = New System.Drawing.Size(40, 22)
        Me.lblTotalFeet.TabIndex = 3
        Me.lblTotalFeet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResult3InchesLabel
        '
        Me.lblResult3InchesLabel.Location = New System.Drawing.Point(312, 116)
        Me.lblResult3InchesLabel.Name = "lblResult3InchesLabel"
        Me.lblResult3InchesLabel.Size = New System.Drawing.Size(18, 20)
        Me.lblResult3InchesLabel.TabIndex = 14
        Me.lblResult3InchesLabel.Text = "in"
        Me.lblResult3InchesLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(225, 59)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(15, 20)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "ft"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResult3Inches
        '
        Me.lblResult3Inches.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblResult3Inches.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult3Inches.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult3Inches.Location = New System.Drawing.Point(246, 113)
        Me.lblResult3Inches.Name = "lblResult3Inches"
        Me.lblResult3Inches.Size = New System.Drawing.Size(60, 22)
        Me.lblResult3Inches.TabIndex = 13
        Me.lblResult3Inches.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalInches
        '
        Me.lblTotalInches.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotalInches.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalInches.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalInches.Location = New System.Drawing.Point(246, 57)
        Me.lblTotalInches.Name = "lblTotalInches"
        Me.lblTotalInches.Size = New System.Drawing.Size(60, 22)
        Me.lblTotalInches.TabIndex = 5
        Me.lblTotalInches.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResult3FeetLabel
        '
        Me.lblResult3FeetLabel.Location = New System.Drawing.Point(225, 115)
        Me.lblResult3FeetLabel.Name = "lblResult3FeetLabel"
        Me.lblResult3FeetLabel.Size = New System.Drawing.Size(15, 20)
        Me.lblResult3FeetLabel.TabIndex = 12
        Me.lblResult3FeetLabel.Text = "ft"
        Me.lblResult3FeetLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(312, 60)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(18, 20)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "in"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResult3Feet
        '
        Me.lblResult3Feet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblResult3Feet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult3Feet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult3Feet.Location = New System.Drawing.Point(182, 114)
        Me.lblResult3Feet.Name = "lblResult3Feet"
        Me.lblResult3Feet.Size = New System.Drawing.Size(40, 22)
        Me.lblResult3Feet.TabIndex = 11
        Me.lblResult3Feet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResult2Feet
        '
        Me.lblResult2Feet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblResult2Feet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult2Feet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult2Feet.Location = New System.Drawing.Point(182, 86)
        Me.lblResult2Feet.Name = "lblResult2Feet"
        Me.lblResult2Feet.Size = New System.Drawing.Size(40, 22)
        Me.lblResult2Feet.TabIndex = 7
        Me.lblResult2Feet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResult2InchesLabel
        '
        Me.lblResult2InchesLabel.Location = New System.Drawing.Point(312, 88)
        Me.lblResult2InchesLabel.Name = "lblResult2InchesLabel"
        Me.lblResult2InchesLabel.Size = New System.Drawing.Size(18, 20)
        Me.lblResult2InchesLabel.TabIndex = 10
        Me.lblResult2InchesLabel.Text = "in"
        Me.lblResult2InchesLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResult2FeetLabel
        '
        Me.lblResult2FeetLabel.Location = New System.Drawing.Point(225, 87)
        Me.lblResult2FeetLabel.Name = "lblResult2FeetLabel"
        Me.lblResult2FeetLabel.Size = New System.Drawing.Size(15, 20)
        Me.lblResult2FeetLabel.TabIndex = 8
        Me.lblResult2FeetLabel.Text = "ft"
        Me.lblResult2FeetLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResult2Inches
        '
        Me.lblResult2Inches.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblResult2Inches.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult2Inches.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult2Inches.Location = New System.Drawing.Point(246, 85)
        Me.lblResult2Inches.Name = "lblResult2Inches"
        Me.lblResult2Inches.Size = New System.Drawing.Size(60, 22)
        Me.lblResult2Inches.TabIndex = 9
        Me.lblResult2Inches.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.PowderBlue
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(12, 36)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(656, 39)
        Me.lblTitle.TabIndex = 63
        Me.lblTitle.Text = "Off-Center Fed Dipole"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlgPrintPreview
        '
        Me.dlgPrintPreview.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.dlgPrintPreview.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.dlgPrintPreview.ClientSize = New System.Drawing.Size(400, 300)
        Me.dlgPrintPreview.Enabled = True
        Me.dlgPrintPreview.Icon = CType(resources.GetObject("dlgPrintPreview.Icon"), System.Drawing.Icon)
        Me.dlgPrintPreview.Name = "dlgPrintPreview"
        Me.dlgPrintPreview.Visible = False
        '
        'dlgPrint
        '
        Me.dlgPrint.UseEXDialog = True
        '
        'frmDipoleDesigner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(682, 277)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.pnlResults)
        Me.Controls.Add(Me.pnlParameters)
        Me.Controls.Add(Me.tsMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDipoleDesigner"
        Me.Text = "DipoleDesigner by N0CALL"
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.pnlParameters.ResumeLayout(False)
        Me.pnlParameters.PerformLayout()
        Me.pnlResults.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tmrMain As System.Windows.Forms.Timer
    Friend WithEvents tsMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnMinimize As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnAbout As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlParameters As System.Windows.Forms.Panel
    Friend WithEvents txtParameter2 As System.Windows.Forms.TextBox
    Friend WithEvents lblParameter2 As System.Windows.Forms.Label
    Friend WithEvents txtFrequency As System.Windows.Forms.TextBox
    Friend WithEvents lblFrequency As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlResults As System.Windows.Forms.Panel
    Friend WithEvents lblResult4InchesLabel As System.Windows.Forms.Label
    Friend WithEvents lblResultsTitle As System.Windows.Forms.Label
    Friend WithEvents lblResult4Inches As System.Windows.Forms.Label
    Friend WithEvents lblOverallLength As System.Windows.Forms.Label
    Friend WithEvents lblResult4FeetLabel As System.Windows.Forms.Label
    Friend WithEvents lblResult2 As System.Windows.Forms.Label
    Friend WithEvents lblResult4Feet As System.Windows.Forms.Label
    Friend WithEvents lblResult3 As System.Windows.Forms.Label
    Friend WithEvents lblResult4 As System.Windows.Forms.Label
    Friend WithEvents lblTotalFeet As System.Windows.Forms.Label
    Friend WithEvents lblResult3InchesLabel As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblResult3Inches As System.Windows.Forms.Label
    Friend WithEvents lblTotalInches As System.Windows.Forms.Label
    Friend WithEvents lblResult3FeetLabel As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblResult3Feet As System.Windows.Forms.Label
    Friend WithEvents lblResult2Feet As System.Windows.Forms.Label
    Friend WithEvents lblResult2InchesLabel As System.Windows.Forms.Label
    Friend WithEvents lblResult2FeetLabel As System.Windows.Forms.Label
    Friend WithEvents lblResult2Inches As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents tsbtnSTD As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnOCF As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnCoax As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dlgPrintPreview As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents dlgPrint As System.Windows.Forms.PrintDialog

End Class
