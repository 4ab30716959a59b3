Partial Class VideoProcAmpForm
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SaturationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents timStartup As System.Windows.Forms.Timer
    Friend WithEvents cmdRestoreDefaults As System.Windows.Forms.Button
    Friend WithEvents txtContrast As System.Windows.Forms.TextBox
    Friend WithEvents txtBrightness As System.Windows.Forms.TextBox
    Friend WithEvents lblSharpness As System.Windows.Forms.Label
    Friend WithEvents sldSharpness As System.Windows.Forms.TrackBar
    Friend WithEvents lblHue As System.Windows.Forms.Label
    Friend WithEvents sldHue As System.Windows.Forms.TrackBar
    Friend WithEvents HueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaturationLabel As System.Windows.Forms.Label
    Friend WithEvents sldSaturation As System.Windows.Forms.TrackBar
    Friend WithEvents ContrastLabel As System.Windows.Forms.Label
    Friend WithEvents sldContrast As System.Windows.Forms.TrackBar
    Friend WithEvents sldBrightness As System.Windows.Forms.TrackBar
    Friend WithEvents lblBrightness As System.Windows.Forms.Label
    Friend WithEvents RegFilterLabel As System.Windows.Forms.Label
    Friend WithEvents RestoreLastSavedButton As System.Windows.Forms.Button
    Friend WithEvents cmbRegFilter As System.Windows.Forms.ComboBox
    Friend WithEvents SharpnessTextBox As System.Windows.Forms.TextBox

    ' NOTE: the Windows Form Designer requires the following procedure
    ' It can be modified using the Windows Form Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(VideoProcAmpForm))
        Me.cmbRegFilter = New System.Windows.Forms.ComboBox
        Me.RegFilterLabel = New System.Windows.Forms.Label
        Me.lblBrightness = New System.Windows.Forms.Label
        Me.sldBrightness = New System.Windows.Forms.TrackBar
        Me.sldContrast = New System.Windows.Forms.TrackBar
        Me.ContrastLabel = New System.Windows.Forms.Label
        Me.sldSaturation = New System.Windows.Forms.TrackBar
        Me.SaturationLabel = New System.Windows.Forms.Label
        Me.sldHue = New System.Windows.Forms.TrackBar
        Me.lblHue = New System.Windows.Forms.Label
        Me.sldSharpness = New System.Windows.Forms.TrackBar
        Me.lblSharpness = New System.Windows.Forms.Label
        Me.txtBrightness = New System.Windows.Forms.TextBox
        Me.txtContrast = New System.Windows.Forms.TextBox
        Me.SaturationTextBox = New System.Windows.Forms.TextBox
        Me.HueTextBox = New System.Windows.Forms.TextBox
        Me.SharpnessTextBox = New System.Windows.Forms.TextBox
        Me.cmdRestoreDefaults = New System.Windows.Forms.Button
        Me.RestoreLastSavedButton = New System.Windows.Forms.Button
        Me.timStartup = New System.Windows.Forms.Timer(Me.components)
        CType(Me.sldBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldSaturation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldHue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldSharpness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbRegFilter
        '
        Me.cmbRegFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRegFilter.Enabled = False
        Me.cmbRegFilter.Location = New System.Drawing.Point(72, 8)
        Me.cmbRegFilter.Name = "cmbRegFilter"
        Me.cmbRegFilter.Size = New System.Drawing.Size(296, 21)
        Me.cmbRegFilter.TabIndex = 1
        '
        'RegFilterLabel
        '
        Me.RegFilterLabel.AutoSize = True
        Me.RegFilterLabel.Enabled = False
        Me.RegFilterLabel.Location = New System.Drawing.Point(8, 11)
        Me.RegFilterLabel.Name = "lblRegFilter"
        Me.RegFilterLabel.Size = New System.Drawing.Size(39, 13)
        Me.RegFilterLabel.TabIndex = 0
        Me.RegFilterLabel.Text = "Filter"
        '
        'lblBrightness
        '
        Me.lblBrightness.AutoSize = True
        Me.lblBrightness.Enabled = False
        Me.lblBrightness.Location = New System.Drawing.Point(8, 44)
        Me.lblBrightness.Name = "lblBrightness"
        Me.lblBrightness.Size = New System.Drawing.Size(58, 13)
        Me.lblBrightness.TabIndex = 2
        Me.lblBrightness.Text = "Brightness"
        '
        'sldBrightness
        '
        Me.sldBrightness.AutoSize = False
        Me.sldBrightness.Enabled = False
        Me.sldBrightness.LargeChange = 15
        Me.sldBrightness.Location = New System.Drawing.Point(64, 40)
        Me.sldBrightness.Maximum = 255
        Me.sldBrightness.Minimum = -255
        Me.sldBrightness.Name = "sldBrightness"
        Me.sldBrightness.Size = New System.Drawing.Size(264, 45)
        Me.sldBrightness.TabIndex = 3
        Me.sldBrightness.TickFrequency = 15
        Me.sldBrightness.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'sldContrast
        '
        Me.sldContrast.AutoSize = False
        Me.sldContrast.Enabled = False
        Me.sldContrast.LargeChange = 15
        Me.sldContrast.Location = New System.Drawing.Point(64, 72)
        Me.sldContrast.Maximum = 255
        Me.sldContrast.Minimum = -255
        Me.sldContrast.Name = "sldContrast"
        Me.sldContrast.Size = New System.Drawing.Size(264, 45)
        Me.sldContrast.TabIndex = 6
        Me.sldContrast.TickFrequency = 15
        Me.sldContrast.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'ContrastLabel
        '
        Me.ContrastLabel.AutoSize = True
        Me.ContrastLabel.Enabled = False
        Me.ContrastLabel.Location = New System.Drawing.Point(8, 76)
        Me.ContrastLabel.Name = "lblContrast"
        Me.ContrastLabel.Size = New System.Drawing.Size(47, 13)
        Me.ContrastLabel.TabIndex = 5
        Me.ContrastLabel.Text = "Contrast"
        '
        'sldSaturation
        '
        Me.sldSaturation.AutoSize = False
        Me.sldSaturation.Enabled = False
        Me.sldSaturation.LargeChange = 15
        Me.sldSaturation.Location = New System.Drawing.Point(64, 104)
        Me.sldSaturation.Maximum = 255
        Me.sldSaturation.Minimum = -255
        Me.sldSaturation.Name = "sldSaturation"
        Me.sldSaturation.Size = New System.Drawing.Size(264, 45)
        Me.sldSaturation.TabIndex = 9
        Me.sldSaturation.TickFrequency = 15
        Me.sldSaturation.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'SaturationLabel
        '
        Me.SaturationLabel.AutoSize = True
        Me.SaturationLabel.Enabled = False
        Me.SaturationLabel.Location = New System.Drawing.Point(8, 108)
        Me.SaturationLabel.Name = "lblSaturation"
        Me.SaturationLabel.Size = New System.Drawing.Size(56, 13)
        Me.SaturationLabel.TabIndex = 8
        Me.SaturationLabel.Text = "Saturation"
        '
        'sldHue
        '
        Me.sldHue.AutoSize = False
        Me.sldHue.Enabled = False
        Me.sldHue.LargeChange = 15
        Me.sldHue.Location = New System.Drawing.Point(64, 136)
        Me.sldHue.Maximum = 255
        Me.sldHue.Minimum = -255
        Me.sldHue.Name = "sldHue"
        Me.sldHue.Size = New System.Drawing.Size(264, 45)
        Me.sldHue.TabIndex = 12
        Me.sldHue.TickFrequency = 15
        Me.sldHue.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lblHue
        '
        Me.lblHue.AutoSize = True
        Me.lblHue.Enabled = False
        Me.lblHue.Location = New System.Drawing.Point(8, 140)
        Me.lblHue.Name = "lblHue"
        Me.lblHue.Size = New System.Drawing.Size(25, 13)
        Me.lblHue.TabIndex = 11
        Me.lblHue.Text = "Hue"
        '
        'sldSharpness
        '
        Me.sldSharpness.AutoSize = False
        Me.sldSharpness.Enabled = False
        Me.sldSharpness.LargeChange = 15
        Me.sldSharpness.Location = New System.Drawing.Point(64, 168)
        Me.sldSharpness.Maximum = 255
        Me.sldSharpness.Minimum = -255
        Me.sldSharpness.Name = "sldSharpness"
        Me.sldSharpness.Size = New System.Drawing.Size(264, 45)
        Me.sldSharpness.TabIndex = 14
        Me.sldSharpness.TickFrequency = 15
        Me.sldSharpness.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lblSharpness
        '
        Me.lblSharpness.AutoSize = True
        Me.lblSharpness.Enabled = False
        Me.lblSharpness.Location = New System.Drawing.Point(8, 172)
        Me.lblSharpness.Name = "lblSharpness"
        Me.lblSharpness.Size = New System.Drawing.Size(58, 13)
        Me.lblSharpness.TabIndex = 10
        Me.lblSharpness.Text = "Sharpness"
        '
        'txtBrightness
        '
        Me.txtBrightness.Enabled = False
        Me.txtBrightness.Location = New System.Drawing.Point(328, 42)
        Me.txtBrightness.Name = "txtBrightness"
        Me.txtBrightness.ReadOnly = True
        Me.txtBrightness.Size = New System.Drawing.Size(40, 20)
        Me.txtBrightness.TabIndex = 4
        Me.txtBrightness.Text = ""
        '
        'txtContrast
        '
        Me.txtContrast.Enabled = False
        Me.txtContrast.Location = New System.Drawing.Point(328, 74)
        Me.txtContrast.Name = "txtContrast"
        Me.txtContrast.ReadOnly = True
        Me.txtContrast.Size = New System.Drawing.Size(40, 20)
        Me.txtContrast.TabIndex = 7
        Me.txtContrast.Text = ""
        '
        'SaturationTextBox
        '
        Me.SaturationTextBox.Enabled = False
        Me.SaturationTextBox.Location = New System.Drawing.Point(328, 106)
        Me.SaturationTextBox.Name = "txtSaturation"
        Me.SaturationTextBox.ReadOnly = True
        Me.SaturationTextBox.Size = New System.Drawing.Size(40, 20)
        Me.SaturationTextBox.TabIndex = 10
        Me.SaturationTextBox.Text = ""
        '
        'HueTextBox
        '
        Me.HueTextBox.Enabled = False
        Me.HueTextBox.Location = New System.Drawing.Point(328, 138)
        Me.HueTextBox.Name = "txtHue"
        Me.HueTextBox.ReadOnly = True
        Me.HueTextBox.Size = New System.Drawing.Size(40, 20)
        Me.HueTextBox.TabIndex = 13
        Me.HueTextBox.Text = ""
        '
        'SharpnessTextBox
        '
        Me.SharpnessTextBox.Enabled = False
        Me.SharpnessTextBox.Location = New System.Drawing.Point(328, 170)
        Me.SharpnessTextBox.Name = "txtSharpness"
        Me.SharpnessTextBox.ReadOnly = True
        Me.SharpnessTextBox.Size = New System.Drawing.Size(40, 20)
        Me.SharpnessTextBox.TabIndex = 15
        Me.SharpnessTextBox.Text = ""
        '
        'cmdRestoreDefaults
        '
        Me.cmdRestoreDefaults.Enabled = False
        Me.cmdRestoreDefaults.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdRestoreDefaults.Location = New System.Drawing.Point(72, 208)
        Me.cmdRestoreDefaults.Name = "cmdRestoreDefaults"
        Me.cmdRestoreDefaults.Size = New System.Drawing.Size(120, 24)
        Me.cmdRestoreDefaults.TabIndex = 16
        Me.cmdRestoreDefaults.Text = "Restore Defaults"
        '
        'RestoreLastSavedButton
        '
        Me.RestoreLastSavedButton.Enabled = False
        Me.RestoreLastSavedButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RestoreLastSavedButton.Location = New System.Drawing.Point(200, 208)
        Me.RestoreLastSavedButton.Name = "cmdRestoreLastSaved"
        Me.RestoreLastSavedButton.Size = New System.Drawing.Size(120, 24)
        Me.RestoreLastSavedButton.TabIndex = 17
        Me.RestoreLastSavedButton.Text = "Restore Last Saved"
        '
        'timStartup
        '
        Me.timStartup.Enabled = True
        Me.timStartup.Interval = 10
        '
        'VideoProcAmpForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(378, 241)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.RestoreLastSavedButton, Me.cmdRestoreDefaults, Me.SharpnessTextBox, Me.HueTextBox, Me.SaturationTextBox, Me.txtContrast, Me.txtBrightness, Me.sldSharpness, Me.lblSharpness, Me.lblHue, Me.SaturationLabel, Me.ContrastLabel, Me.lblBrightness, Me.RegFilterLabel, Me.sldHue, Me.sldSaturation, Me.sldContrast, Me.sldBrightness, Me.cmbRegFilter})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject(""), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "MCE Video Properties"
        CType(Me.sldBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldContrast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldSaturation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldHue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldSharpness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
