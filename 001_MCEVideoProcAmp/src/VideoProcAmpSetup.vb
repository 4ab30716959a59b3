Option Compare Text
Option Strict Off
Option Explicit On

Partial Module VideoProcAmpSetup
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
        Dim defaultValue As Object = ""
        Dim resultcode As String
        Dim initialized As Boolean
        resultcode = CStr(RegistryHelper.ReadRegistryValue(FilterName, defaultValue))
        initialized = (resultcode <> "")
        If Not initialized Then Return
        Dim graph As New QuartzTypeLib.FilgraphManager()
        Dim categoryCollection As FSFWRAPLib.IVBCollection = CType(CType(FilterCatEnumerator, FSFWRAPLib.IFilterCategory).Category("VideoCaptureSources"), FSFWRAPLib.IVBCollection)

        For Each filterClass As FSFWRAPLib.IFilterClass In categoryCollection
            If filterClass.Name = resultcode Then
                Filterinfo = CType(filterClass.Create(graph), QuartzTypeLib.IFilterInfo)
                Dim ts As New FSFWRAPLib.VideoProcAmpInfo()
                CType(ts, FSFWRAPLib.IAMPropertyInfo).SetFilter(Filterinfo)
                Dim nCol As Long = 0
                FilterName = "Brightness"
                MutateSliderStruct(ts, nCol, FilterName)
                nCol = 1
                FilterName = "Contrast"
                MutateSliderStruct(ts, nCol, FilterName)
                nCol = 3
                FilterName = "Saturation"
                MutateSliderStruct(ts, nCol, FilterName)
                nCol = 2
                FilterName = "Hue"
                MutateSliderStruct(ts, nCol, FilterName)
                nCol = 4
                FilterName = String.Intern(StringDecryptor.DecryptString("", 554492709))
                MutateSliderStruct(ts, nCol, FilterName)


                ts = Nothing
                Filterinfo = Nothing
            End If

        Next
    End Sub

    Sub Main()
        ApplyVideoProcAmpSettings()
    End Sub

    ' Sets property nCol of the device to the value saved under valueName; with nothing saved it stays as it is.
    Private Sub MutateSliderStruct(ByVal ts As FSFWRAPLib.VideoProcAmpInfo, ByVal nCol As Long, ByVal valueName As String)
        Dim savedValue As Object = RegistryHelper.ReadRegistryValue(valueName, Nothing)
        If Not IsNothing(savedValue) Then ts.Value(nCol) = savedValue
    End Sub
End Module
