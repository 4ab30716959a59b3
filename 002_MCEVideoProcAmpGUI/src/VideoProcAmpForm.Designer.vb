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

    Friend WithEvents txtSaturation As System.Windows.Forms.TextBox
    Friend WithEvents timStartup As System.Windows.Forms.Timer
    Friend WithEvents cmdRestoreDefaults As System.Windows.Forms.Button
    Friend WithEvents txtContrast As System.Windows.Forms.TextBox
    Friend WithEvents txtBrightness As System.Windows.Forms.TextBox
    Friend WithEvents lblSharpness As System.Windows.Forms.Label
    Friend WithEvents sldSharpness As System.Windows.Forms.TrackBar
    Friend WithEvents lblHue As System.Windows.Forms.Label
    Friend WithEvents sldHue As System.Windows.Forms.TrackBar
    Friend WithEvents txtHue As System.Windows.Forms.TextBox
    Friend WithEvents lblSaturation As System.Windows.Forms.Label
    Friend WithEvents sldSaturation As System.Windows.Forms.TrackBar
    Friend WithEvents lblContrast As System.Windows.Forms.Label
    Friend WithEvents sldContrast As System.Windows.Forms.TrackBar
    Friend WithEvents sldBrightness As System.Windows.Forms.TrackBar
    Friend WithEvents lblBrightness As System.Windows.Forms.Label
    Friend WithEvents lblRegFilter As System.Windows.Forms.Label
    Friend WithEvents cmdRestoreLastSaved As System.Windows.Forms.Button
    Friend WithEvents cmbRegFilter As System.Windows.Forms.ComboBox
    Friend WithEvents txtSharpness As System.Windows.Forms.TextBox

    ' NOTE: the Windows Form Designer requires the following procedure
    ' It can be modified using the Windows Form Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(VideoProcAmpForm))
        Me.cmbRegFilter = New System.Windows.Forms.ComboBox
        Me.lblRegFilter = New System.Windows.Forms.Label
        Me.lblBrightness = New System.Windows.Forms.Label
        Me.sldBrightness = New System.Windows.Forms.TrackBar
        Me.sldContrast = New System.Windows.Forms.TrackBar
        Me.lblContrast = New System.Windows.Forms.Label
        Me.sldSaturation = New System.Windows.Forms.TrackBar
        Me.lblSaturation = New System.Windows.Forms.Label
        Me.sldHue = New System.Windows.Forms.TrackBar
        Me.lblHue = New System.Windows.Forms.Label
        Me.sldSharpness = New System.Windows.Forms.TrackBar
        Me.lblSharpness = New System.Windows.Forms.Label
        Me.txtBrightness = New System.Windows.Forms.TextBox
        Me.txtContrast = New System.Windows.Forms.TextBox
        Me.txtSaturation = New System.Windows.Forms.TextBox
        Me.txtHue = New System.Windows.Forms.TextBox
        Me.txtSharpness = New System.Windows.Forms.TextBox
        Me.cmdRestoreDefaults = New System.Windows.Forms.Button
        Me.cmdRestoreLastSaved = New System.Windows.Forms.Button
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
        'lblRegFilter
        '
        Me.lblRegFilter.AutoSize = True
        Me.lblRegFilter.Enabled = False
        Me.lblRegFilter.Location = New System.Drawing.Point(8, 11)
        Me.lblRegFilter.Name = "lblRegFilter"
        Me.lblRegFilter.Size = New System.Drawing.Size(39, 13)
        Me.lblRegFilter.TabIndex = 0
        Me.lblRegFilter.Text = "Filter"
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
        'lblContrast
        '
        Me.lblContrast.AutoSize = True
        Me.lblContrast.Enabled = False
        Me.lblContrast.Location = New System.Drawing.Point(8, 76)
        Me.lblContrast.Name = "lblContrast"
        Me.lblContrast.Size = New System.Drawing.Size(47, 13)
        Me.lblContrast.TabIndex = 5
        Me.lblContrast.Text = "Contrast"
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
        'lblSaturation
        '
        Me.lblSaturation.AutoSize = True
        Me.lblSaturation.Enabled = False
        Me.lblSaturation.Location = New System.Drawing.Point(8, 108)
        Me.lblSaturation.Name = "lblSaturation"
        Me.lblSaturation.Size = New System.Drawing.Size(56, 13)
        Me.lblSaturation.TabIndex = 8
        Me.lblSaturation.Text = "Saturation"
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
        'txtSaturation
        '
        Me.txtSaturation.Enabled = False
        Me.txtSaturation.Location = New System.Drawing.Point(328, 106)
        Me.txtSaturation.Name = "txtSaturation"
        Me.txtSaturation.ReadOnly = True
        Me.txtSaturation.Size = New System.Drawing.Size(40, 20)
        Me.txtSaturation.TabIndex = 10
        Me.txtSaturation.Text = ""
        '
        'txtHue
        '
        Me.txtHue.Enabled = False
        Me.txtHue.Location = New System.Drawing.Point(328, 138)
        Me.txtHue.Name = "txtHue"
        Me.txtHue.ReadOnly = True
        Me.txtHue.Size = New System.Drawing.Size(40, 20)
        Me.txtHue.TabIndex = 13
        Me.txtHue.Text = ""
        '
        'txtSharpness
        '
        Me.txtSharpness.Enabled = False
        Me.txtSharpness.Location = New System.Drawing.Point(328, 170)
        Me.txtSharpness.Name = "txtSharpness"
        Me.txtSharpness.ReadOnly = True
        Me.txtSharpness.Size = New System.Drawing.Size(40, 20)
        Me.txtSharpness.TabIndex = 15
        Me.txtSharpness.Text = ""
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
        'cmdRestoreLastSaved
        '
        Me.cmdRestoreLastSaved.Enabled = False
        Me.cmdRestoreLastSaved.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdRestoreLastSaved.Location = New System.Drawing.Point(200, 208)
        Me.cmdRestoreLastSaved.Name = "cmdRestoreLastSaved"
        Me.cmdRestoreLastSaved.Size = New System.Drawing.Size(120, 24)
        Me.cmdRestoreLastSaved.TabIndex = 17
        Me.cmdRestoreLastSaved.Text = "Restore Last Saved"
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
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdRestoreLastSaved, Me.cmdRestoreDefaults, Me.txtSharpness, Me.txtHue, Me.txtSaturation, Me.txtContrast, Me.txtBrightness, Me.sldSharpness, Me.lblSharpness, Me.lblHue, Me.lblSaturation, Me.lblContrast, Me.lblBrightness, Me.lblRegFilter, Me.sldHue, Me.sldSaturation, Me.sldContrast, Me.sldBrightness, Me.cmbRegFilter})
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
