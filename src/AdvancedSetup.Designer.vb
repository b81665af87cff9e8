<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class AdvancedSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents updateButton As System.Windows.Forms.Button
    Public WithEvents retrieveButton As System.Windows.Forms.Button
    Public WithEvents mMaxBrightness As System.Windows.Forms.TextBox
    Public WithEvents mDaylightDimMin As System.Windows.Forms.TextBox
    Public WithEvents maxBrightnessLabel As System.Windows.Forms.Label
    Public WithEvents DayLightDimMinabel As System.Windows.Forms.Label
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdvancedSetup))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.mMaxBrightness = New System.Windows.Forms.TextBox
        Me.mDaylightDimMin = New System.Windows.Forms.TextBox
        Me.mIndicatorMaxBright = New System.Windows.Forms.TextBox
        Me.mP_Term = New System.Windows.Forms.TextBox
        Me.mI_Term = New System.Windows.Forms.TextBox
        Me.mOccOnMax = New System.Windows.Forms.TextBox
        Me.mOccOnMinLux = New System.Windows.Forms.TextBox
        Me.mNoRTCSWDly = New System.Windows.Forms.TextBox
        Me.mManualDimMin = New System.Windows.Forms.TextBox
        Me.mForceManualDuration = New System.Windows.Forms.TextBox
        Me.Command1 = New System.Windows.Forms.Button
        Me.updateButton = New System.Windows.Forms.Button
        Me.retrieveButton = New System.Windows.Forms.Button
        Me.maxBrightnessLabel = New System.Windows.Forms.Label
        Me.DayLightDimMinabel = New System.Windows.Forms.Label
        Me.DHCP = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.DNS = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.EnablePW = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.IP = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.dotlabel = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.gateway = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.smtp = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.subnet = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.indicatorMaxLabel = New System.Windows.Forms.Label
        Me.DaylightITermLabel = New System.Windows.Forms.Label
        Me.daylightPTermLabel = New System.Windows.Forms.Label
        Me.CloseButton = New System.Windows.Forms.Button
        Me.occOnMaxLabel = New System.Windows.Forms.Label
        Me.occOnThresoldLabel = New System.Windows.Forms.Label
        Me.commport = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.messageLabel = New System.Windows.Forms.Label
        Me.Title = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.manualTimerLabel = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.manualDimMinLabel = New System.Windows.Forms.Label
        Me.CalibrateButton = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        CType(Me.DHCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DNS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnablePW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dotlabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gateway, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.smtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subnet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mMaxBrightness
        '
        Me.mMaxBrightness.AcceptsReturn = True
        Me.mMaxBrightness.BackColor = System.Drawing.SystemColors.Window
        Me.mMaxBrightness.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.mMaxBrightness, "mMaxBrightness")
        Me.mMaxBrightness.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IP.SetIndex(Me.mMaxBrightness, CType(3, Short))
        Me.mMaxBrightness.Name = "mMaxBrightness"
        Me.ToolTip1.SetToolTip(Me.mMaxBrightness, resources.GetString("mMaxBrightness.ToolTip"))
        '
        'mDaylightDimMin
        '
        Me.mDaylightDimMin.AcceptsReturn = True
        Me.mDaylightDimMin.BackColor = System.Drawing.SystemColors.Window
        Me.mDaylightDimMin.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.mDaylightDimMin, "mDaylightDimMin")
        Me.mDaylightDimMin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.subnet.SetIndex(Me.mDaylightDimMin, CType(3, Short))
        Me.mDaylightDimMin.Name = "mDaylightDimMin"
        Me.ToolTip1.SetToolTip(Me.mDaylightDimMin, resources.GetString("mDaylightDimMin.ToolTip"))
        '
        'mIndicatorMaxBright
        '
        Me.mIndicatorMaxBright.AcceptsReturn = True
        Me.mIndicatorMaxBright.BackColor = System.Drawing.SystemColors.Window
        Me.mIndicatorMaxBright.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.mIndicatorMaxBright, "mIndicatorMaxBright")
        Me.mIndicatorMaxBright.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mIndicatorMaxBright.Name = "mIndicatorMaxBright"
        Me.ToolTip1.SetToolTip(Me.mIndicatorMaxBright, resources.GetString("mIndicatorMaxBright.ToolTip"))
        '
        'mP_Term
        '
        Me.mP_Term.AcceptsReturn = True
        Me.mP_Term.BackColor = System.Drawing.SystemColors.Window
        Me.mP_Term.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.mP_Term, "mP_Term")
        Me.mP_Term.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mP_Term.Name = "mP_Term"
        Me.ToolTip1.SetToolTip(Me.mP_Term, resources.GetString("mP_Term.ToolTip"))
        '
        'mI_Term
        '
        Me.mI_Term.AcceptsReturn = True
        Me.mI_Term.BackColor = System.Drawing.SystemColors.Window
        Me.mI_Term.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.mI_Term, "mI_Term")
        Me.mI_Term.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mI_Term.Name = "mI_Term"
        Me.ToolTip1.SetToolTip(Me.mI_Term, resources.GetString("mI_Term.ToolTip"))
        '
        'mOccOnMax
        '
        Me.mOccOnMax.AcceptsReturn = True
        Me.mOccOnMax.BackColor = System.Drawing.SystemColors.Window
        Me.mOccOnMax.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.mOccOnMax, "mOccOnMax")
        Me.mOccOnMax.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mOccOnMax.Name = "mOccOnMax"
        Me.ToolTip1.SetToolTip(Me.mOccOnMax, resources.GetString("mOccOnMax.ToolTip"))
        '
        'mOccOnMinLux
        '
        Me.mOccOnMinLux.AcceptsReturn = True
        Me.mOccOnMinLux.BackColor = System.Drawing.SystemColors.Window
        Me.mOccOnMinLux.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.mOccOnMinLux, "mOccOnMinLux")
        Me.mOccOnMinLux.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mOccOnMinLux.Name = "mOccOnMinLux"
        Me.ToolTip1.SetToolTip(Me.mOccOnMinLux, resources.GetString("mOccOnMinLux.ToolTip"))
        '
        'mNoRTCSWDly
        '
        Me.mNoRTCSWDly.AcceptsReturn = True
        Me.mNoRTCSWDly.BackColor = System.Drawing.SystemColors.Window
        Me.mNoRTCSWDly.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.mNoRTCSWDly, "mNoRTCSWDly")
        Me.mNoRTCSWDly.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mNoRTCSWDly.Name = "mNoRTCSWDly"
        Me.ToolTip1.SetToolTip(Me.mNoRTCSWDly, resources.GetString("mNoRTCSWDly.ToolTip"))
        '
        'mManualDimMin
        '
        Me.mManualDimMin.AcceptsReturn = True
        Me.mManualDimMin.BackColor = System.Drawing.SystemColors.Window
        Me.mManualDimMin.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.mManualDimMin, "mManualDimMin")
        Me.mManualDimMin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mManualDimMin.Name = "mManualDimMin"
        Me.ToolTip1.SetToolTip(Me.mManualDimMin, resources.GetString("mManualDimMin.ToolTip"))
        '
        'mForceManualDuration
        '
        Me.mForceManualDuration.AcceptsReturn = True
        Me.mForceManualDuration.BackColor = System.Drawing.SystemColors.Window
        Me.mForceManualDuration.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.mForceManualDuration, "mForceManualDuration")
        Me.mForceManualDuration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mForceManualDuration.Name = "mForceManualDuration"
        Me.ToolTip1.SetToolTip(Me.mForceManualDuration, resources.GetString("mForceManualDuration.ToolTip"))
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Command1, "Command1")
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Name = "Command1"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'updateButton
        '
        Me.updateButton.BackColor = System.Drawing.Color.Yellow
        Me.updateButton.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.updateButton, "updateButton")
        Me.updateButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.updateButton.Name = "updateButton"
        Me.updateButton.UseVisualStyleBackColor = False
        '
        'retrieveButton
        '
        Me.retrieveButton.BackColor = System.Drawing.SystemColors.Control
        Me.retrieveButton.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.retrieveButton, "retrieveButton")
        Me.retrieveButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.retrieveButton.Name = "retrieveButton"
        Me.retrieveButton.UseVisualStyleBackColor = False
        '
        'maxBrightnessLabel
        '
        Me.maxBrightnessLabel.BackColor = System.Drawing.Color.Azure
        Me.maxBrightnessLabel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.maxBrightnessLabel, "maxBrightnessLabel")
        Me.maxBrightnessLabel.ForeColor = System.Drawing.Color.Black
        Me.maxBrightnessLabel.Name = "maxBrightnessLabel"
        '
        'DayLightDimMinabel
        '
        Me.DayLightDimMinabel.BackColor = System.Drawing.Color.Azure
        Me.DayLightDimMinabel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.DayLightDimMinabel, "DayLightDimMinabel")
        Me.DayLightDimMinabel.ForeColor = System.Drawing.Color.Black
        Me.DayLightDimMinabel.Name = "DayLightDimMinabel"
        '
        'indicatorMaxLabel
        '
        Me.indicatorMaxLabel.BackColor = System.Drawing.Color.Azure
        Me.indicatorMaxLabel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.indicatorMaxLabel, "indicatorMaxLabel")
        Me.indicatorMaxLabel.ForeColor = System.Drawing.Color.Black
        Me.indicatorMaxLabel.Name = "indicatorMaxLabel"
        '
        'DaylightITermLabel
        '
        Me.DaylightITermLabel.BackColor = System.Drawing.Color.Azure
        Me.DaylightITermLabel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.DaylightITermLabel, "DaylightITermLabel")
        Me.DaylightITermLabel.ForeColor = System.Drawing.Color.Black
        Me.DaylightITermLabel.Name = "DaylightITermLabel"
        '
        'daylightPTermLabel
        '
        Me.daylightPTermLabel.BackColor = System.Drawing.Color.Azure
        Me.daylightPTermLabel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.daylightPTermLabel, "daylightPTermLabel")
        Me.daylightPTermLabel.ForeColor = System.Drawing.Color.Black
        Me.daylightPTermLabel.Name = "daylightPTermLabel"
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
        Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.CloseButton, "CloseButton")
        Me.CloseButton.ForeColor = System.Drawing.Color.Black
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'occOnMaxLabel
        '
        Me.occOnMaxLabel.BackColor = System.Drawing.Color.Azure
        Me.occOnMaxLabel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.occOnMaxLabel, "occOnMaxLabel")
        Me.occOnMaxLabel.ForeColor = System.Drawing.Color.Black
        Me.occOnMaxLabel.Name = "occOnMaxLabel"
        '
        'occOnThresoldLabel
        '
        Me.occOnThresoldLabel.BackColor = System.Drawing.Color.Azure
        Me.occOnThresoldLabel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.occOnThresoldLabel, "occOnThresoldLabel")
        Me.occOnThresoldLabel.ForeColor = System.Drawing.Color.Black
        Me.occOnThresoldLabel.Name = "occOnThresoldLabel"
        '
        'commport
        '
        Me.commport.AcceptsReturn = True
        Me.commport.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.commport.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.commport, "commport")
        Me.commport.ForeColor = System.Drawing.SystemColors.WindowText
        Me.commport.Name = "commport"
        Me.commport.ReadOnly = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Name = "Label6"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Name = "Label8"
        '
        'messageLabel
        '
        resources.ApplyResources(Me.messageLabel, "messageLabel")
        Me.messageLabel.ForeColor = System.Drawing.Color.White
        Me.messageLabel.Name = "messageLabel"
        '
        'Title
        '
        Me.Title.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Title, "Title")
        Me.Title.Name = "Title"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Name = "Label5"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Name = "Label7"
        '
        'manualTimerLabel
        '
        Me.manualTimerLabel.BackColor = System.Drawing.Color.Azure
        Me.manualTimerLabel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.manualTimerLabel, "manualTimerLabel")
        Me.manualTimerLabel.ForeColor = System.Drawing.Color.Black
        Me.manualTimerLabel.Name = "manualTimerLabel"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Name = "Label9"
        '
        'manualDimMinLabel
        '
        Me.manualDimMinLabel.BackColor = System.Drawing.Color.Azure
        Me.manualDimMinLabel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.manualDimMinLabel, "manualDimMinLabel")
        Me.manualDimMinLabel.ForeColor = System.Drawing.Color.Black
        Me.manualDimMinLabel.Name = "manualDimMinLabel"
        '
        'CalibrateButton
        '
        Me.CalibrateButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CalibrateButton.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.CalibrateButton, "CalibrateButton")
        Me.CalibrateButton.ForeColor = System.Drawing.Color.Black
        Me.CalibrateButton.Name = "CalibrateButton"
        Me.CalibrateButton.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Azure
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Azure
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Name = "Label12"
        '
        'AdvancedSetup
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.mForceManualDuration)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CalibrateButton)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.mManualDimMin)
        Me.Controls.Add(Me.manualDimMinLabel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.mNoRTCSWDly)
        Me.Controls.Add(Me.manualTimerLabel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Title)
        Me.Controls.Add(Me.messageLabel)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.mOccOnMinLux)
        Me.Controls.Add(Me.occOnThresoldLabel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.mOccOnMax)
        Me.Controls.Add(Me.occOnMaxLabel)
        Me.Controls.Add(Me.commport)
        Me.Controls.Add(Me.mMaxBrightness)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.mI_Term)
        Me.Controls.Add(Me.mDaylightDimMin)
        Me.Controls.Add(Me.updateButton)
        Me.Controls.Add(Me.retrieveButton)
        Me.Controls.Add(Me.mP_Term)
        Me.Controls.Add(Me.mIndicatorMaxBright)
        Me.Controls.Add(Me.maxBrightnessLabel)
        Me.Controls.Add(Me.DayLightDimMinabel)
        Me.Controls.Add(Me.daylightPTermLabel)
        Me.Controls.Add(Me.DaylightITermLabel)
        Me.Controls.Add(Me.indicatorMaxLabel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "AdvancedSetup"
        CType(Me.DHCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DNS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnablePW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dotlabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gateway, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.smtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subnet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents indicatorMaxLabel As System.Windows.Forms.Label
    Public WithEvents DaylightITermLabel As System.Windows.Forms.Label
    Public WithEvents daylightPTermLabel As System.Windows.Forms.Label
    Public WithEvents mIndicatorMaxBright As System.Windows.Forms.TextBox
    Public WithEvents mP_Term As System.Windows.Forms.TextBox
    Public WithEvents mI_Term As System.Windows.Forms.TextBox
    Public WithEvents CloseButton As System.Windows.Forms.Button
    Public WithEvents mOccOnMax As System.Windows.Forms.TextBox
    Public WithEvents occOnMaxLabel As System.Windows.Forms.Label
    Public WithEvents mOccOnMinLux As System.Windows.Forms.TextBox
    Public WithEvents occOnThresoldLabel As System.Windows.Forms.Label
    Public WithEvents commport As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents messageLabel As System.Windows.Forms.Label
    Friend WithEvents Title As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents mNoRTCSWDly As System.Windows.Forms.TextBox
    Public WithEvents manualTimerLabel As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents mManualDimMin As System.Windows.Forms.TextBox
    Public WithEvents manualDimMinLabel As System.Windows.Forms.Label
    Friend WithEvents CalibrateButton As System.Windows.Forms.Button
    Public WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents mForceManualDuration As System.Windows.Forms.TextBox
    Public WithEvents Label12 As System.Windows.Forms.Label
End Class
