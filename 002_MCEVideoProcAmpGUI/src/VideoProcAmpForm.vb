' A Windows Forms window that lists the filters in the "VideoProcAmp" filter category, opens the
' one the user picks and ties five trackbars (brightness, contrast, saturation, hue and sharpness)
' to that device's properties. A one-shot startup timer fills the list and reselects the filter
' name stored in the machine registry, which opens that filter through the selection handler.
' Opening a filter loads each slider's range, default and value, then pushes every value back to
' the device. While sliders are loading, m_SendingCommand blocks writes to the device;
' m_PropertyInfo holds the open device for all later writes. On closing, the filter name and
' slider values are stored when the restore-defaults button is enabled, as it becomes once a
' filter is opened.
Option Compare Text
Option Explicit On

Imports FSFWRAPLib

Public Class VideoProcAmpForm

    ''' <summary>
    ''' While True, SetPropertyValue returns without writing, so slider changes made during loading
    ''' are not sent one by one.
    ''' </summary>
    Private m_SendingCommand As Boolean = False
    ''' <summary>
    ''' Replaced by a new instance each time a filter is chosen, and read by SetSliderFromDevice and
    ''' SetPropertyValue.
    ''' </summary>
    Private m_PropertyInfo As VideoProcAmpInfo

    <STAThread()> Public Shared Sub Main()
        Application.Run(New VideoProcAmpForm)
    End Sub

    ' Constructors
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Attached after InitializeComponent, so index changes made during designer setup do not
        ' reach the handler.
        AddHandler Me.cmbRegFilter.SelectedIndexChanged, AddressOf cmbRegFilter_SelectedIndexChanged
    End Sub


#Region " Property Indexes "
    ''' <summary>
    ''' Indexes passed to VideoProcAmpInfo's Minimum, Maximum, DefaultValue and Value; only the
    ''' first five have sliders on this form.
    ''' </summary>
    Const lcBrightness As Integer = 0
    Const lcContrast As Integer = 1
    Const lcHue As Integer = 2
    Const lcSaturation As Integer = 3
    Const lcSharpness As Integer = 4
    Const lcGamma As Integer = 5
    Const lcColorEnable As Integer = 6
    Const lcWhiteBalance As Integer = 7
    Const lcBacklightComp As Integer = 8
#End Region


    ''' <summary>
    ''' Disables its own timer first, so it runs once; DoEvents lets the wait cursor show, and the
    ''' disabled form takes no input while filters are enumerated.
    ''' </summary>
    Private Sub timStartup_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles timStartup.Tick
        Dim filterClass As IFilterClass
        Dim filterEnumerator As New FilterCatEnumerator
        Dim strLastFilter As String
        Dim k As Long

        Me.timStartup.Enabled = False
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        System.Windows.Forms.Application.DoEvents()

        Me.Enabled = False
        For Each filterClass In filterEnumerator.Category("VideoProcAmp")
            Me.cmbRegFilter.Items.Add(filterClass.Name)
        Next filterClass

        Me.Enabled = True

        Me.lblRegFilter.Enabled = True
        Me.cmbRegFilter.Enabled = True

        ' An empty result means no filter name was ever stored, so the search is skipped.
        strLastFilter = CStr(MachineRegistry.GetRegistryValue("Filter", ""))
        If strLastFilter <> "" Then
            For k = 0 To Me.cmbRegFilter.Items.Count - 1
                ' Under Option Compare Text this match ignores case. Setting SelectedIndex raises
                ' SelectedIndexChanged, which opens the filter; with no match nothing is selected.
                If Me.cmbRegFilter.Items(k) = strLastFilter Then
                    Me.cmbRegFilter.SelectedIndex = k
                    Exit For
                End If
            Next k
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

#Region " Form Events "
    Private Sub VideoProcAmpForm_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The enabled button marks that a filter was opened, so sliders hold that device's values
        ' and not the designer's.
        With Me.cmdRestoreDefaults
            If .Enabled = True Then
                MachineRegistry.SetRegistryValue("Filter", Me.cmbRegFilter.Text)
                MachineRegistry.SetRegistryValue("Brightness", Me.sldBrightness.Value)
                MachineRegistry.SetRegistryValue("Contrast", Me.sldContrast.Value)
                MachineRegistry.SetRegistryValue("Saturation", Me.sldSaturation.Value)
                MachineRegistry.SetRegistryValue("Hue", Me.sldHue.Value)
                MachineRegistry.SetRegistryValue("Sharpness", Me.sldSharpness.Value)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Reopens the selected filter; when it matches the stored name, the sliders take the values
    ''' stored at the last close, else the device's current values.
    ''' </summary>
    Private Sub cmdRestoreLastSaved_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRestoreLastSaved.Click
        cmbRegFilter_SelectedIndexChanged(eventSender, eventArgs)
    End Sub
    Private Sub cmdRestoreDefaults_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRestoreDefaults.Click
        ' Tag holds each device default set by SetSliderFromDevice; a changed Value raises
        ' ValueChanged, which sends it to the device, while an unchanged one sends nothing.
        Me.sldBrightness.Value = sldBrightness.Tag
        Me.sldContrast.Value = sldContrast.Tag
        Me.sldSaturation.Value = sldSaturation.Tag
        Me.sldHue.Value = sldHue.Tag
        Me.sldSharpness.Value = sldSharpness.Tag
    End Sub
    Private Sub sldBrightness_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles sldBrightness.ValueChanged
        Me.txtBrightness.Text = CStr(Me.sldBrightness.Value)
        SetPropertyValue(Me.sldBrightness, lcBrightness)
    End Sub

    Private Sub sldHue_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles sldHue.ValueChanged
        Me.txtHue.Text = CStr(Me.sldHue.Value)
        SetPropertyValue(Me.sldHue, lcHue)
    End Sub
    Private Sub sldContrast_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles sldContrast.ValueChanged
        Me.txtContrast.Text = CStr(Me.sldContrast.Value)
        SetPropertyValue(Me.sldContrast, lcContrast)
    End Sub
    Private Sub sldSaturation_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles sldSaturation.ValueChanged
        Me.txtSaturation.Text = CStr(Me.sldSaturation.Value)
        SetPropertyValue(Me.sldSaturation, lcSaturation)
    End Sub
    Private Sub sldSharpness_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles sldSharpness.ValueChanged
        Me.txtSharpness.Text = CStr(Me.sldSharpness.Value)
        SetPropertyValue(Me.sldSharpness, lcSharpness)
    End Sub
#End Region

#Region " Device "
    ' Opens the chosen filter and sets each slider to its range, default and value: the one last saved when
    ' this filter is the one saved (saved values may lie outside another device's range), else the device's.
    Private Sub cmbRegFilter_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim filterClass As IFilterClass
        ' Each selection makes a new filter graph to create the filter in.
        Dim graph As New QuartzTypeLib.FilgraphManager
        Dim ctl As System.Windows.Forms.Control
        ' Case-insensitive under Option Compare Text; only when True are stored slider values
        ' applied.
        Dim blnSavedFilter As Boolean = (MachineRegistry.GetRegistryValue("Filter", "") = Me.cmbRegFilter.Text)

        For Each filterClass In New FilterCatEnumerator().Category("VideoProcAmp")
            If filterClass.Name = Me.cmbRegFilter.Text Then
                m_PropertyInfo = New VideoProcAmpInfo
                CType(m_PropertyInfo, IAMPropertyInfo).SetFilter(CType(filterClass.Create(graph), QuartzTypeLib.IFilterInfo))

                ' Raised so that each slider assignment below fires ValueChanged without writing
                ' half-loaded values to the device.
                m_SendingCommand = True
                SetSliderFromDevice(Me.sldBrightness, lcBrightness, "Brightness", blnSavedFilter)
                SetSliderFromDevice(Me.sldContrast, lcContrast, "Contrast", blnSavedFilter)
                SetSliderFromDevice(Me.sldSaturation, lcSaturation, "Saturation", blnSavedFilter)
                SetSliderFromDevice(Me.sldHue, lcHue, "Hue", blnSavedFilter)
                SetSliderFromDevice(Me.sldSharpness, lcSharpness, "Sharpness", blnSavedFilter)
                m_SendingCommand = False

                ' Fills the text boxes and sends the values, also where a slider's value did not change.
                sldBrightness_ValueChanged(eventSender, eventArgs)
                sldContrast_ValueChanged(eventSender, eventArgs)
                sldSaturation_ValueChanged(eventSender, eventArgs)
                sldHue_ValueChanged(eventSender, eventArgs)
                sldSharpness_ValueChanged(eventSender, eventArgs)

                ' Enables every control on the form, including both restore buttons and the
                ' sliders.
                For Each ctl In Me.Controls
                    ctl.Enabled = True
                Next ctl
                Exit For
            End If
        Next filterClass
    End Sub

    ''' <summary>
    ''' Minimum and Maximum are set before Value because a TrackBar throws when Value lies outside
    ''' its range; e.g. range 0..255 after 0..10000 clamps an old 5000 to 255.
    ''' </summary>
    Private Sub SetSliderFromDevice(ByVal slider As System.Windows.Forms.TrackBar, ByVal lProperty As Integer, ByVal strValueName As String, ByVal blnSavedFilter As Boolean)
        slider.Minimum = m_PropertyInfo.Minimum(lProperty)
        slider.Maximum = m_PropertyInfo.Maximum(lProperty)
        slider.Tag = m_PropertyInfo.DefaultValue(lProperty)
        slider.Value = m_PropertyInfo.Value(lProperty)
        If blnSavedFilter Then slider.Value = MachineRegistry.GetRegistryValue(strValueName, slider.Value)
    End Sub

    ''' <summary>
    ''' Skips the write while sliders are loading; otherwise sends the slider's value to the device
    ''' property at lProperty.
    ''' </summary>
    Private Sub SetPropertyValue(ByVal slider As System.Windows.Forms.TrackBar, ByVal lProperty As Integer)
        If m_SendingCommand Then Exit Sub
        m_PropertyInfo.Value(lProperty) = slider.Value
    End Sub
#End Region

End Class
