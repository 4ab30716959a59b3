' Applies saved video processing amplifier settings to a capture device: Main runs
' ApplyVideoProcAmpSettings, which reads a stored device name from the registry, creates each
' capture filter with that name in a new filter graph, and attaches a VideoProcAmpInfo to it.
' ApplySavedValue then copies each saved registry value onto its property index. Option Compare
' Text makes the name comparisons case-insensitive.
Option Compare Text
Option Strict Off
Option Explicit On

Module VideoProcAmpSetup
    Private Const PropertyBrightness As Integer = 0
    Private Const PropertyContrast As Integer = 1
    Private Const PropertyHue As Integer = 2
    Private Const PropertySaturation As Integer = 3
    Private Const PropertySharpness As Integer = 4
    Private Const PropertyGamma As Integer = 5
    Private Const PropertyColorEnable As Integer = 6
    Private Const PropertyWhiteBalance As Integer = 7
    Private Const PropertyBacklightCompensation As Integer = 8


    <STAThread()>
    Public Sub ApplyVideoProcAmpSettings()


        Dim FilterCatEnumerator As New FSFWRAPLib.FilterCatEnumerator()
        Dim Filterinfo As QuartzTypeLib.IFilterInfo
        Dim FilterName As String = String.Intern(StringDecryptor.DecryptString("", 217683633))
        Dim lastFilter As String
        lastFilter = CStr(RegistryHelper.ReadRegistryValue(FilterName, ""))
        ' A missing key or value yields the empty default, so no graph is built and no device is
        ' touched.
        If lastFilter = "" Then Return
        Dim graph As New QuartzTypeLib.FilgraphManager()
        Dim categoryCollection As FSFWRAPLib.IVBCollection = CType(CType(FilterCatEnumerator, FSFWRAPLib.IFilterCategory).Category("VideoCaptureSources"), FSFWRAPLib.IVBCollection)

        For Each filterClass As FSFWRAPLib.IFilterClass In categoryCollection
            ' The loop does not exit on a match, so every filter with this name gets the same
            ' settings.
            If filterClass.Name = lastFilter Then
                Filterinfo = CType(filterClass.Create(graph), QuartzTypeLib.IFilterInfo)
                Dim procAmp As New FSFWRAPLib.VideoProcAmpInfo()
                CType(procAmp, FSFWRAPLib.IAMPropertyInfo).SetFilter(Filterinfo)
                ApplySavedValue(procAmp, PropertyBrightness, "Brightness")
                ApplySavedValue(procAmp, PropertyContrast, "Contrast")
                ApplySavedValue(procAmp, PropertySaturation, "Saturation")
                ApplySavedValue(procAmp, PropertyHue, "Hue")
                FilterName = String.Intern(StringDecryptor.DecryptString("", 554492709))
                ApplySavedValue(procAmp, PropertySharpness, FilterName)


                ' Drops this iteration's references to the filter and its property wrapper before
                ' the next filter is examined.
                procAmp = Nothing
                Filterinfo = Nothing
            End If

        Next
    End Sub

    Sub Main()
        ApplyVideoProcAmpSettings()
    End Sub

    ' Sets the device's property to the value saved under valueName; with nothing saved it stays as it is.
    Private Sub ApplySavedValue(ByVal procAmp As FSFWRAPLib.VideoProcAmpInfo, ByVal propertyIndex As Integer, ByVal valueName As String)
        Dim savedValue As Object = RegistryHelper.ReadRegistryValue(valueName, Nothing)
        ' Option Strict Off lets the registry Object be assigned to the property without an
        ' explicit conversion.
        If Not IsNothing(savedValue) Then procAmp.Value(propertyIndex) = savedValue
    End Sub
End Module
