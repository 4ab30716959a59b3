Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports MCEVideoProcAmpGUI
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ProcAmpTests
    ''' <summary>
    ''' Registry key under LocalMachine where Save writes the filter name and five values and the
    ''' tests read them back; the constructor deletes it, so each test starts with nothing saved.
    ''' </summary>
    Private Const SavedKey As String = "SOFTWARE\MCEVideoProcAmp"
    ''' <summary>
    ''' Receives console output, where the stub prints each value set on a device as "&lt;name&gt;:
    ''' &lt;index&gt; = &lt;value&gt;", so the tests can assert which property writes happened and
    ''' in what order.
    ''' </summary>
    Private ReadOnly m_Output As New StringWriter

    Public Sub New()
        ' Mono reads MONO_REGISTRY_PATH at the first registry access: one temporary LocalMachine store for the run.
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Path.GetTempPath(), "MCEVideoProcAmp.Tests.Registry"))
        ' Passing False means no exception when the key is absent, as on a first run against an
        ' empty store.
        Registry.LocalMachine.DeleteSubKeyTree(SavedKey, False)
        ' A devices file of its own gives each test devices at their defaults.
        Dim devices As String = Path.GetTempFileName()
        ' Each line holds a name, then a "min max default" triple for indexes 0 to 4 in the stub's
        ' order (Brightness, Contrast, Hue, Saturation, Sharpness); for example, Card B's Hue is
        ' -180 to 180 with default 0.
        File.WriteAllLines(devices, {"Card A | 0 255 128 | 0 255 128 | -128 127 0 | 0 255 128 | 0 15 8",
                                     "Card B | -100 100 0 | 0 200 100 | -180 180 0 | 0 200 100 | 0 10 5"})
        ' The stub caches devices by file path for the whole process, so a fresh path is what
        ' stops values set in an earlier test from carrying over.
        Environment.SetEnvironmentVariable("FSFWRAP_DEVICES", devices)
        ' Redirected after setup, so the output holds only what this test's form writes.
        Console.SetOut(m_Output)
    End Sub

    ''' <summary>
    ''' Integer arguments are stored as integer registry values, which the close test reads back
    ''' with CInt.
    ''' </summary>
    Private Sub Save(ByVal filter As String, ByVal brightness As Integer, ByVal contrast As Integer, ByVal saturation As Integer, ByVal hue As Integer, ByVal sharpness As Integer)
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey(SavedKey)
        key.SetValue("Filter", filter)
        key.SetValue("Brightness", brightness)
        key.SetValue("Contrast", contrast)
        key.SetValue("Saturation", saturation)
        key.SetValue("Hue", hue)
        key.SetValue("Sharpness", sharpness)
        key.Close()
    End Sub

    ' Shows the form and lets its start-up timer list the filters.
    Private Function StartForm() As VideoProcAmpForm
        Dim form As New VideoProcAmpForm
        form.Show()
        Dim started As Date = Date.Now
        ' An enabled combo box is the sign that the start-up timer has run; DoEvents pumps
        ' messages so the timer can fire, and after ten seconds the form is returned anyway, so a
        ' stuck start-up fails at the asserts instead of hanging.
        While Not form.cmbRegFilter.Enabled AndAlso Date.Now < started.AddSeconds(10)
            Application.DoEvents()
        End While
        Return form
    End Function

    Private Function Sliders(ByVal form As VideoProcAmpForm) As Integer()
        ' Slider order puts Saturation before Hue, unlike the device indexes (Hue 2, Saturation
        ' 3), so the expected arrays follow this order.
        Return {form.sldBrightness.Value, form.sldContrast.Value, form.sldSaturation.Value, form.sldHue.Value, form.sldSharpness.Value}
    End Function

    <Fact>
    Public Sub StartWithoutSavedFilterListsDevicesChoosesNoneAndSavesNothingOnClose()
        Dim form As VideoProcAmpForm = StartForm()
        Assert.Equal({"Card A", "Card B"}, form.cmbRegFilter.Items.Cast(Of String)())
        Assert.Equal(-1, form.cmbRegFilter.SelectedIndex)
        Assert.False(form.sldBrightness.Enabled)
        form.Close()
        Assert.Null(Registry.LocalMachine.OpenSubKey(SavedKey))
        ' Empty output means no value was set on any device.
        Assert.Equal("", m_Output.ToString())
    End Sub

    <Fact>
    Public Sub StartReselectsTheSavedFilterWithItsSavedValues()
        Save("Card B", -40, 150, 20, 90, 7)
        Dim form As VideoProcAmpForm = StartForm()
        Assert.Equal("Card B", form.cmbRegFilter.Text)
        Assert.Equal({-40, 150, 20, 90, 7}, Sliders(form))
        Assert.Equal("90", form.txtHue.Text)
        Assert.True(form.cmdRestoreDefaults.Enabled)
        ' Index 0 is Brightness and index 2 is Hue, so these lines show that the saved values
        ' reached the device.
        Assert.Contains("Card B: 0 = -40", m_Output.ToString())
        Assert.Contains("Card B: 2 = 90", m_Output.ToString())
        form.Dispose()
    End Sub

    <Fact>
    Public Sub ChoosingAnotherDeviceTakesItsRangesAndCurrentValuesNotTheSavedOnes()
        Save("Card B", -40, 150, 20, 90, 7)
        Dim form As VideoProcAmpForm = StartForm()
        form.cmbRegFilter.Text = "Card A"
        Assert.Equal({0, 255}, {form.sldBrightness.Minimum, form.sldBrightness.Maximum})
        Assert.Equal({-128, 127}, {form.sldHue.Minimum, form.sldHue.Maximum})
        ' Card A's defaults in slider order are Brightness 128, Contrast 128, Saturation 128, Hue
        ' 0 and Sharpness 8; none of Card B's saved values appear.
        Assert.Equal({128, 128, 128, 0, 8}, Sliders(form))
        Assert.Equal("8", form.txtSharpness.Text)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub MovingASliderShowsItsValueAndSendsItToThatProperty()
        Dim form As VideoProcAmpForm = StartForm()
        form.cmbRegFilter.Text = "Card A"
        form.sldHue.Value = 30
        form.sldSaturation.Value = 200
        Assert.Equal("30", form.txtHue.Text)
        ' EndsWith checks that these two writes are the last ones and in this order.
        Assert.EndsWith("Card A: 2 = 30" & Environment.NewLine & "Card A: 3 = 200" & Environment.NewLine, m_Output.ToString())
        form.Dispose()
    End Sub

    <Fact>
    Public Sub RestoreDefaultsPutsSlidersAndDeviceBackToTheDefaults()
        Save("Card B", -40, 150, 20, 90, 7)
        Dim form As VideoProcAmpForm = StartForm()
        form.cmdRestoreDefaults.PerformClick()
        ' Card B's defaults in slider order; the last write is Sharpness (index 4) set to its
        ' default of 5.
        Assert.Equal({0, 100, 100, 0, 5}, Sliders(form))
        Assert.EndsWith("Card B: 4 = 5" & Environment.NewLine, m_Output.ToString())
        form.Dispose()
    End Sub

    <Fact>
    Public Sub RestoreLastSavedPutsSlidersAndDeviceBackToTheSavedValues()
        Save("Card B", -40, 150, 20, 90, 7)
        Dim form As VideoProcAmpForm = StartForm()
        form.sldBrightness.Value = 60
        form.sldSharpness.Value = 2
        form.cmdRestoreLastSaved.PerformClick()
        Assert.Equal({-40, 150, 20, 90, 7}, Sliders(form))
        Assert.EndsWith("Card B: 4 = 7" & Environment.NewLine, m_Output.ToString())
        form.Dispose()
    End Sub

    <Fact>
    Public Sub ClosingSavesTheFilterAndTheFiveValues()
        Dim form As VideoProcAmpForm = StartForm()
        form.cmbRegFilter.Text = "Card B"
        form.sldContrast.Value = 180
        form.Close()
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey(SavedKey)
        Assert.Equal("Card B", key.GetValue("Filter"))
        ' Contrast is the 180 set on the slider; the other values are Card B's defaults.
        Assert.Equal({0, 180, 100, 0, 5}, {"Brightness", "Contrast", "Saturation", "Hue", "Sharpness"}.Select(Function(name) CInt(key.GetValue(name))))
    End Sub

    <Fact>
    Public Sub ApplyingWithNothingSavedChangesNoDevice()
        ' Called with nothing saved, since the constructor deleted the key.
        MCEVideoProcAmp.VideoProcAmpSetup.ApplyVideoProcAmpSettings()
        Assert.Equal("", m_Output.ToString())
    End Sub
End Class
