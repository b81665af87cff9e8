<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BasicSetup
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		AddHandler System.Windows.Forms.Application.ThreadException, AddressOf OnThreadException
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents mMotionTurnOnLite As System.Windows.Forms.CheckBox
	Public WithEvents exitButton As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents updateButton As System.Windows.Forms.Button
	Public WithEvents retrieveButton As System.Windows.Forms.Button
	Public WithEvents mCurrentId As System.Windows.Forms.TextBox
	Public WithEvents mVacancyOffDly As System.Windows.Forms.TextBox
	Public WithEvents mUserSetLevel As System.Windows.Forms.TextBox
	Public WithEvents changeIDButton As System.Windows.Forms.Button
	Public WithEvents VacancyOffDlyLabel As System.Windows.Forms.Label
	Public WithEvents workingBrightnessLabel As System.Windows.Forms.Label
	Public WithEvents currentIDLabel As System.Windows.Forms.Label
	Public WithEvents DHCP As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents DNS As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents EnablePW As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents IP As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents dotlabel As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents gateway As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents smtp As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents subnet As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BasicSetup))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.mCurrentId = New System.Windows.Forms.TextBox
        Me.mVacancyOffDly = New System.Windows.Forms.TextBox
        Me.mUserSetLevel = New System.Windows.Forms.TextBox
        Me.mHoldingBrightness = New System.Windows.Forms.TextBox
        Me.mNoRTCVacancyLevel = New System.Windows.Forms.TextBox
        Me.mHoldingTime = New System.Windows.Forms.TextBox
        Me.mFadeOnTime = New System.Windows.Forms.TextBox
        Me.mFadeOffTime = New System.Windows.Forms.TextBox
        Me.mMotionTurnOnLite = New System.Windows.Forms.CheckBox
        Me.exitButton = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.updateButton = New System.Windows.Forms.Button
        Me.retrieveButton = New System.Windows.Forms.Button
        Me.changeIDButton = New System.Windows.Forms.Button
        Me.VacancyOffDlyLabel = New System.Windows.Forms.Label
        Me.workingBrightnessLabel = New System.Windows.Forms.Label
        Me.currentIDLabel = New System.Windows.Forms.Label
        Me.DHCP = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.DNS = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.EnablePW = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.IP = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.dotlabel = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.gateway = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.smtp = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.subnet = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.mProfileSpinner = New System.Windows.Forms.ComboBox
        Me.mUseDayLiteHvst = New System.Windows.Forms.CheckBox
        Me.holdingBrightnessLabel = New System.Windows.Forms.Label
        Me.holdingDelayLabel = New System.Windows.Forms.Label
        Me.autoDimLevelLabel = New System.Windows.Forms.Label
        Me.AdvConfig = New System.Windows.Forms.Button
        Me.fadeOnTimeLabel = New System.Windows.Forms.Label
        Me.fadeOffTimeLabel = New System.Windows.Forms.Label
        Me.commport = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.messageLabel = New System.Windows.Forms.Label
        Me.workBrightnessSlider = New System.Windows.Forms.TrackBar
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.DHCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DNS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnablePW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dotlabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gateway, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.smtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subnet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.workBrightnessSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mCurrentId
        '
        Me.mCurrentId.AcceptsReturn = True
        Me.mCurrentId.BackColor = System.Drawing.SystemColors.Window
        Me.mCurrentId.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.mCurrentId.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mCurrentId.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mCurrentId.Location = New System.Drawing.Point(106, 70)
        Me.mCurrentId.MaxLength = 16
        Me.mCurrentId.Name = "mCurrentId"
        Me.mCurrentId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mCurrentId.Size = New System.Drawing.Size(56, 22)
        Me.mCurrentId.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.mCurrentId, "01-FF")
        '
        'mVacancyOffDly
        '
        Me.mVacancyOffDly.AcceptsReturn = True
        Me.mVacancyOffDly.BackColor = System.Drawing.SystemColors.Window
        Me.mVacancyOffDly.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.mVacancyOffDly.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mVacancyOffDly.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IP.SetIndex(Me.mVacancyOffDly, CType(3, Short))
        Me.mVacancyOffDly.Location = New System.Drawing.Point(273, 150)
        Me.mVacancyOffDly.MaxLength = 6
        Me.mVacancyOffDly.Name = "mVacancyOffDly"
        Me.mVacancyOffDly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mVacancyOffDly.Size = New System.Drawing.Size(74, 22)
        Me.mVacancyOffDly.TabIndex = 0
        Me.mVacancyOffDly.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.mVacancyOffDly, "0-32767")
        '
        'mUserSetLevel
        '
        Me.mUserSetLevel.AcceptsReturn = True
        Me.mUserSetLevel.BackColor = System.Drawing.Color.Silver
        Me.mUserSetLevel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.mUserSetLevel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mUserSetLevel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.subnet.SetIndex(Me.mUserSetLevel, CType(3, Short))
        Me.mUserSetLevel.Location = New System.Drawing.Point(273, 184)
        Me.mUserSetLevel.MaxLength = 5
        Me.mUserSetLevel.Name = "mUserSetLevel"
        Me.mUserSetLevel.ReadOnly = True
        Me.mUserSetLevel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mUserSetLevel.Size = New System.Drawing.Size(74, 22)
        Me.mUserSetLevel.TabIndex = 4
        Me.mUserSetLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.mUserSetLevel, "10.0 to 100.0%")
        '
        'mHoldingBrightness
        '
        Me.mHoldingBrightness.AcceptsReturn = True
        Me.mHoldingBrightness.BackColor = System.Drawing.SystemColors.Window
        Me.mHoldingBrightness.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.mHoldingBrightness.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mHoldingBrightness.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mHoldingBrightness.Location = New System.Drawing.Point(273, 271)
        Me.mHoldingBrightness.MaxLength = 5
        Me.mHoldingBrightness.Name = "mHoldingBrightness"
        Me.mHoldingBrightness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mHoldingBrightness.Size = New System.Drawing.Size(74, 22)
        Me.mHoldingBrightness.TabIndex = 12
        Me.mHoldingBrightness.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.mHoldingBrightness, "0.0 to 100.0%")
        '
        'mNoRTCVacancyLevel
        '
        Me.mNoRTCVacancyLevel.AcceptsReturn = True
        Me.mNoRTCVacancyLevel.BackColor = System.Drawing.SystemColors.Window
        Me.mNoRTCVacancyLevel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.mNoRTCVacancyLevel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mNoRTCVacancyLevel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mNoRTCVacancyLevel.Location = New System.Drawing.Point(273, 221)
        Me.mNoRTCVacancyLevel.MaxLength = 5
        Me.mNoRTCVacancyLevel.Name = "mNoRTCVacancyLevel"
        Me.mNoRTCVacancyLevel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mNoRTCVacancyLevel.Size = New System.Drawing.Size(74, 22)
        Me.mNoRTCVacancyLevel.TabIndex = 8
        Me.mNoRTCVacancyLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.mNoRTCVacancyLevel, "0.0% to 100.0%")
        '
        'mHoldingTime
        '
        Me.mHoldingTime.AcceptsReturn = True
        Me.mHoldingTime.BackColor = System.Drawing.SystemColors.Window
        Me.mHoldingTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.mHoldingTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mHoldingTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mHoldingTime.Location = New System.Drawing.Point(273, 246)
        Me.mHoldingTime.MaxLength = 5
        Me.mHoldingTime.Name = "mHoldingTime"
        Me.mHoldingTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mHoldingTime.Size = New System.Drawing.Size(74, 22)
        Me.mHoldingTime.TabIndex = 5
        Me.mHoldingTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.mHoldingTime, "0 to 32767s")
        '
        'mFadeOnTime
        '
        Me.mFadeOnTime.AcceptsReturn = True
        Me.mFadeOnTime.BackColor = System.Drawing.SystemColors.Window
        Me.mFadeOnTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.mFadeOnTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mFadeOnTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mFadeOnTime.Location = New System.Drawing.Point(273, 296)
        Me.mFadeOnTime.MaxLength = 5
        Me.mFadeOnTime.Name = "mFadeOnTime"
        Me.mFadeOnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mFadeOnTime.Size = New System.Drawing.Size(74, 22)
        Me.mFadeOnTime.TabIndex = 79
        Me.mFadeOnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.mFadeOnTime, "0.01 to 19.99s")
        '
        'mFadeOffTime
        '
        Me.mFadeOffTime.AcceptsReturn = True
        Me.mFadeOffTime.BackColor = System.Drawing.SystemColors.Window
        Me.mFadeOffTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.mFadeOffTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mFadeOffTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mFadeOffTime.Location = New System.Drawing.Point(273, 321)
        Me.mFadeOffTime.MaxLength = 5
        Me.mFadeOffTime.Name = "mFadeOffTime"
        Me.mFadeOffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mFadeOffTime.Size = New System.Drawing.Size(74, 22)
        Me.mFadeOffTime.TabIndex = 81
        Me.mFadeOffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.mFadeOffTime, "0.01 to 19.99s")
        '
        'mMotionTurnOnLite
        '
        Me.mMotionTurnOnLite.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.mMotionTurnOnLite.Checked = True
        Me.mMotionTurnOnLite.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mMotionTurnOnLite.Cursor = System.Windows.Forms.Cursors.Default
        Me.mMotionTurnOnLite.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mMotionTurnOnLite.ForeColor = System.Drawing.Color.White
        Me.mMotionTurnOnLite.Location = New System.Drawing.Point(15, 100)
        Me.mMotionTurnOnLite.Name = "mMotionTurnOnLite"
        Me.mMotionTurnOnLite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mMotionTurnOnLite.Size = New System.Drawing.Size(344, 20)
        Me.mMotionTurnOnLite.TabIndex = 73
        Me.mMotionTurnOnLite.Text = "Motion To Turn On Light"
        Me.mMotionTurnOnLite.UseVisualStyleBackColor = False
        '
        'exitButton
        '
        Me.exitButton.BackColor = System.Drawing.SystemColors.Control
        Me.exitButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.exitButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.exitButton.Location = New System.Drawing.Point(302, 380)
        Me.exitButton.Name = "exitButton"
        Me.exitButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.exitButton.Size = New System.Drawing.Size(60, 45)
        Me.exitButton.TabIndex = 28
        Me.exitButton.Text = "Quit"
        Me.exitButton.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(124, 380)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(87, 45)
        Me.Command1.TabIndex = 27
        Me.Command1.Text = "Serial Setup"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'updateButton
        '
        Me.updateButton.BackColor = System.Drawing.Color.Yellow
        Me.updateButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.updateButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updateButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.updateButton.Location = New System.Drawing.Point(12, 10)
        Me.updateButton.Name = "updateButton"
        Me.updateButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.updateButton.Size = New System.Drawing.Size(165, 25)
        Me.updateButton.TabIndex = 26
        Me.updateButton.Text = "Write Settings"
        Me.updateButton.UseVisualStyleBackColor = False
        '
        'retrieveButton
        '
        Me.retrieveButton.BackColor = System.Drawing.SystemColors.Control
        Me.retrieveButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.retrieveButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.retrieveButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.retrieveButton.Location = New System.Drawing.Point(176, 10)
        Me.retrieveButton.Name = "retrieveButton"
        Me.retrieveButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.retrieveButton.Size = New System.Drawing.Size(183, 25)
        Me.retrieveButton.TabIndex = 25
        Me.retrieveButton.Text = "Read Settings"
        Me.retrieveButton.UseVisualStyleBackColor = False
        '
        'changeIDButton
        '
        Me.changeIDButton.BackColor = System.Drawing.SystemColors.Control
        Me.changeIDButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.changeIDButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changeIDButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.changeIDButton.Location = New System.Drawing.Point(245, 70)
        Me.changeIDButton.Name = "changeIDButton"
        Me.changeIDButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.changeIDButton.Size = New System.Drawing.Size(114, 25)
        Me.changeIDButton.TabIndex = 29
        Me.changeIDButton.Text = "Change ID"
        Me.changeIDButton.UseVisualStyleBackColor = False
        '
        'VacancyOffDlyLabel
        '
        Me.VacancyOffDlyLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.VacancyOffDlyLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.VacancyOffDlyLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VacancyOffDlyLabel.ForeColor = System.Drawing.Color.White
        Me.VacancyOffDlyLabel.Location = New System.Drawing.Point(10, 150)
        Me.VacancyOffDlyLabel.Name = "VacancyOffDlyLabel"
        Me.VacancyOffDlyLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VacancyOffDlyLabel.Size = New System.Drawing.Size(220, 20)
        Me.VacancyOffDlyLabel.TabIndex = 56
        Me.VacancyOffDlyLabel.Text = "Vacancy Auto-Dim TimeOut"
        Me.VacancyOffDlyLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'workingBrightnessLabel
        '
        Me.workingBrightnessLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.workingBrightnessLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.workingBrightnessLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.workingBrightnessLabel.ForeColor = System.Drawing.Color.White
        Me.workingBrightnessLabel.Location = New System.Drawing.Point(10, 174)
        Me.workingBrightnessLabel.Name = "workingBrightnessLabel"
        Me.workingBrightnessLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.workingBrightnessLabel.Size = New System.Drawing.Size(108, 40)
        Me.workingBrightnessLabel.TabIndex = 55
        Me.workingBrightnessLabel.Text = "Working Brightness"
        Me.workingBrightnessLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'currentIDLabel
        '
        Me.currentIDLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.currentIDLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.currentIDLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.currentIDLabel.ForeColor = System.Drawing.Color.White
        Me.currentIDLabel.Location = New System.Drawing.Point(12, 70)
        Me.currentIDLabel.Name = "currentIDLabel"
        Me.currentIDLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.currentIDLabel.Size = New System.Drawing.Size(88, 25)
        Me.currentIDLabel.TabIndex = 32
        Me.currentIDLabel.Text = "Current ID ="
        Me.currentIDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mProfileSpinner
        '
        Me.mProfileSpinner.BackColor = System.Drawing.Color.White
        Me.mProfileSpinner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mProfileSpinner.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mProfileSpinner.ForeColor = System.Drawing.Color.DarkBlue
        Me.mProfileSpinner.FormattingEnabled = True
        Me.mProfileSpinner.ItemHeight = 19
        Me.mProfileSpinner.Items.AddRange(New Object() {"Select A Preset Profile", "1. Stairwell; Emergency corridor", "2. Carpark; Passage way", "3. Executive office < 250 sqft; Washroom", "4. Open or Shared office"})
        Me.mProfileSpinner.Location = New System.Drawing.Point(13, 40)
        Me.mProfileSpinner.Name = "mProfileSpinner"
        Me.mProfileSpinner.Size = New System.Drawing.Size(346, 27)
        Me.mProfileSpinner.TabIndex = 77
        '
        'mUseDayLiteHvst
        '
        Me.mUseDayLiteHvst.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.mUseDayLiteHvst.Checked = True
        Me.mUseDayLiteHvst.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mUseDayLiteHvst.Cursor = System.Windows.Forms.Cursors.Default
        Me.mUseDayLiteHvst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mUseDayLiteHvst.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.mUseDayLiteHvst.Location = New System.Drawing.Point(15, 125)
        Me.mUseDayLiteHvst.Name = "mUseDayLiteHvst"
        Me.mUseDayLiteHvst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mUseDayLiteHvst.Size = New System.Drawing.Size(344, 20)
        Me.mUseDayLiteHvst.TabIndex = 78
        Me.mUseDayLiteHvst.Text = "Enable Daylight Harvesting"
        Me.mUseDayLiteHvst.UseVisualStyleBackColor = False
        '
        'holdingBrightnessLabel
        '
        Me.holdingBrightnessLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.holdingBrightnessLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.holdingBrightnessLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.holdingBrightnessLabel.ForeColor = System.Drawing.Color.White
        Me.holdingBrightnessLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.holdingBrightnessLabel.Location = New System.Drawing.Point(10, 271)
        Me.holdingBrightnessLabel.Name = "holdingBrightnessLabel"
        Me.holdingBrightnessLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.holdingBrightnessLabel.Size = New System.Drawing.Size(220, 20)
        Me.holdingBrightnessLabel.TabIndex = 43
        Me.holdingBrightnessLabel.Text = "Holding Brightness"
        Me.holdingBrightnessLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'holdingDelayLabel
        '
        Me.holdingDelayLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.holdingDelayLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.holdingDelayLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.holdingDelayLabel.ForeColor = System.Drawing.Color.White
        Me.holdingDelayLabel.Location = New System.Drawing.Point(10, 246)
        Me.holdingDelayLabel.Name = "holdingDelayLabel"
        Me.holdingDelayLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.holdingDelayLabel.Size = New System.Drawing.Size(220, 20)
        Me.holdingDelayLabel.TabIndex = 44
        Me.holdingDelayLabel.Text = "Holding Delay Before Off "
        Me.holdingDelayLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'autoDimLevelLabel
        '
        Me.autoDimLevelLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.autoDimLevelLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.autoDimLevelLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autoDimLevelLabel.ForeColor = System.Drawing.Color.White
        Me.autoDimLevelLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.autoDimLevelLabel.Location = New System.Drawing.Point(10, 221)
        Me.autoDimLevelLabel.Name = "autoDimLevelLabel"
        Me.autoDimLevelLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.autoDimLevelLabel.Size = New System.Drawing.Size(220, 20)
        Me.autoDimLevelLabel.TabIndex = 50
        Me.autoDimLevelLabel.Text = "Vacancy Dim-To Brightness"
        Me.autoDimLevelLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AdvConfig
        '
        Me.AdvConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AdvConfig.Cursor = System.Windows.Forms.Cursors.Default
        Me.AdvConfig.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdvConfig.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AdvConfig.Location = New System.Drawing.Point(10, 380)
        Me.AdvConfig.Name = "AdvConfig"
        Me.AdvConfig.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AdvConfig.Size = New System.Drawing.Size(108, 45)
        Me.AdvConfig.TabIndex = 74
        Me.AdvConfig.Text = "Advanced Configuration"
        Me.AdvConfig.UseVisualStyleBackColor = False
        '
        'fadeOnTimeLabel
        '
        Me.fadeOnTimeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fadeOnTimeLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.fadeOnTimeLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fadeOnTimeLabel.ForeColor = System.Drawing.Color.White
        Me.fadeOnTimeLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.fadeOnTimeLabel.Location = New System.Drawing.Point(10, 296)
        Me.fadeOnTimeLabel.Name = "fadeOnTimeLabel"
        Me.fadeOnTimeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fadeOnTimeLabel.Size = New System.Drawing.Size(220, 20)
        Me.fadeOnTimeLabel.TabIndex = 80
        Me.fadeOnTimeLabel.Text = "Fade ON Time"
        Me.fadeOnTimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fadeOffTimeLabel
        '
        Me.fadeOffTimeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fadeOffTimeLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.fadeOffTimeLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fadeOffTimeLabel.ForeColor = System.Drawing.Color.White
        Me.fadeOffTimeLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.fadeOffTimeLabel.Location = New System.Drawing.Point(10, 321)
        Me.fadeOffTimeLabel.Name = "fadeOffTimeLabel"
        Me.fadeOffTimeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fadeOffTimeLabel.Size = New System.Drawing.Size(220, 20)
        Me.fadeOffTimeLabel.TabIndex = 82
        Me.fadeOffTimeLabel.Text = "Fade OFF Time"
        Me.fadeOffTimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'commport
        '
        Me.commport.AcceptsReturn = True
        Me.commport.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.commport.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.commport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.commport.ForeColor = System.Drawing.SystemColors.WindowText
        Me.commport.Location = New System.Drawing.Point(217, 395)
        Me.commport.MaxLength = 0
        Me.commport.Name = "commport"
        Me.commport.ReadOnly = True
        Me.commport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.commport.Size = New System.Drawing.Size(66, 22)
        Me.commport.TabIndex = 75
        Me.commport.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(349, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 16)
        Me.Label2.TabIndex = 84
        Me.Label2.Text = "s"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(349, 248)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 16)
        Me.Label3.TabIndex = 85
        Me.Label3.Text = "s"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(349, 298)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 16)
        Me.Label4.TabIndex = 86
        Me.Label4.Text = "s"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(349, 323)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 16)
        Me.Label5.TabIndex = 87
        Me.Label5.Text = "s"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(348, 187)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 16)
        Me.Label6.TabIndex = 88
        Me.Label6.Text = "%"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(348, 223)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 16)
        Me.Label7.TabIndex = 89
        Me.Label7.Text = "%"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(349, 272)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 16)
        Me.Label8.TabIndex = 90
        Me.Label8.Text = "%"
        '
        'messageLabel
        '
        Me.messageLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.messageLabel.ForeColor = System.Drawing.Color.White
        Me.messageLabel.Location = New System.Drawing.Point(10, 351)
        Me.messageLabel.Name = "messageLabel"
        Me.messageLabel.Size = New System.Drawing.Size(352, 24)
        Me.messageLabel.TabIndex = 91
        Me.messageLabel.Text = "MessageLabel"
        Me.messageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'workBrightnessSlider
        '
        Me.workBrightnessSlider.AutoSize = False
        Me.workBrightnessSlider.BackColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.workBrightnessSlider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.workBrightnessSlider.LargeChange = 20
        Me.workBrightnessSlider.Location = New System.Drawing.Point(85, 177)
        Me.workBrightnessSlider.Maximum = 100
        Me.workBrightnessSlider.Minimum = 10
        Me.workBrightnessSlider.Name = "workBrightnessSlider"
        Me.workBrightnessSlider.Size = New System.Drawing.Size(182, 38)
        Me.workBrightnessSlider.TabIndex = 92
        Me.workBrightnessSlider.TickFrequency = 10
        Me.workBrightnessSlider.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.workBrightnessSlider.Value = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(166, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 16)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "(Hex)"
        '
        'BasicSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(376, 445)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.workBrightnessSlider)
        Me.Controls.Add(Me.messageLabel)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.mFadeOffTime)
        Me.Controls.Add(Me.fadeOffTimeLabel)
        Me.Controls.Add(Me.AdvConfig)
        Me.Controls.Add(Me.mFadeOnTime)
        Me.Controls.Add(Me.fadeOnTimeLabel)
        Me.Controls.Add(Me.mUseDayLiteHvst)
        Me.Controls.Add(Me.mProfileSpinner)
        Me.Controls.Add(Me.commport)
        Me.Controls.Add(Me.mMotionTurnOnLite)
        Me.Controls.Add(Me.exitButton)
        Me.Controls.Add(Me.mVacancyOffDly)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.mHoldingTime)
        Me.Controls.Add(Me.mUserSetLevel)
        Me.Controls.Add(Me.updateButton)
        Me.Controls.Add(Me.retrieveButton)
        Me.Controls.Add(Me.mNoRTCVacancyLevel)
        Me.Controls.Add(Me.mCurrentId)
        Me.Controls.Add(Me.mHoldingBrightness)
        Me.Controls.Add(Me.currentIDLabel)
        Me.Controls.Add(Me.changeIDButton)
        Me.Controls.Add(Me.VacancyOffDlyLabel)
        Me.Controls.Add(Me.workingBrightnessLabel)
        Me.Controls.Add(Me.autoDimLevelLabel)
        Me.Controls.Add(Me.holdingDelayLabel)
        Me.Controls.Add(Me.holdingBrightnessLabel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(71, 90)
        Me.Name = "BasicSetup"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SELRANEX Configurator - BASIC"
        CType(Me.DHCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DNS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnablePW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dotlabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gateway, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.smtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subnet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.workBrightnessSlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
Friend WithEvents mProfileSpinner As System.Windows.Forms.ComboBox
Public WithEvents mUseDayLiteHvst As System.Windows.Forms.CheckBox
Public WithEvents holdingBrightnessLabel As System.Windows.Forms.Label
Public WithEvents holdingDelayLabel As System.Windows.Forms.Label
Public WithEvents autoDimLevelLabel As System.Windows.Forms.Label
Public WithEvents mHoldingBrightness As System.Windows.Forms.TextBox
Public WithEvents mNoRTCVacancyLevel As System.Windows.Forms.TextBox
Public WithEvents mHoldingTime As System.Windows.Forms.TextBox
Public WithEvents AdvConfig As System.Windows.Forms.Button
Public WithEvents mFadeOnTime As System.Windows.Forms.TextBox
Public WithEvents fadeOnTimeLabel As System.Windows.Forms.Label
Public WithEvents mFadeOffTime As System.Windows.Forms.TextBox
Public WithEvents fadeOffTimeLabel As System.Windows.Forms.Label
Public WithEvents commport As System.Windows.Forms.TextBox
Friend WithEvents Label2 As System.Windows.Forms.Label
Friend WithEvents Label3 As System.Windows.Forms.Label
Friend WithEvents Label4 As System.Windows.Forms.Label
Friend WithEvents Label5 As System.Windows.Forms.Label
Friend WithEvents Label6 As System.Windows.Forms.Label
Friend WithEvents Label7 As System.Windows.Forms.Label
Friend WithEvents Label8 As System.Windows.Forms.Label
Friend WithEvents messageLabel As System.Windows.Forms.Label
Friend WithEvents workBrightnessSlider As System.Windows.Forms.TrackBar
Friend WithEvents Label1 As System.Windows.Forms.Label
#End Region 
End Class
