' Stand-in for FSFWRAPLib, the filter wrapper COM type library over DirectShow, with a capture
' device behind it: no COM and no capture card here. The devices are read from the text file that
' the environment variable FSFWRAP_DEVICES names (see devices.txt for its form), once a process;
' a device starts at its defaults, and each value set on it is printed as "<name>: <index> = <value>".
Namespace FSFWRAPLib

    Public Interface IFilterCategory
        Function Category(ByVal name As String) As Object
    End Interface

    Public Interface IVBCollection
        Inherits IEnumerable
    End Interface

    Public Interface IFilterClass
        ReadOnly Property Name As String
        Function Create(ByVal graph As QuartzTypeLib.FilgraphManager) As Object
    End Interface

    Public Interface IAMPropertyInfo
        Sub SetFilter(ByVal filter As QuartzTypeLib.IFilterInfo)
    End Interface

    Public Class FilterCatEnumerator
        Implements IFilterCategory

        Private Shared ReadOnly LoadedDevices As New Dictionary(Of String, List(Of CaptureDevice))

        ' Both categories that the programs ask for list the capture devices; any other lists none.
        Public Function Category(ByVal name As String) As Object Implements IFilterCategory.Category
            Dim devices As New List(Of CaptureDevice)
            Dim path As String = Environment.GetEnvironmentVariable("FSFWRAP_DEVICES")
            If (name = "VideoProcAmp" OrElse name = "VideoCaptureSources") AndAlso IO.File.Exists(path) Then
                If Not LoadedDevices.TryGetValue(path, devices) Then
                    devices = New List(Of CaptureDevice)
                    For Each line As String In IO.File.ReadAllLines(path)
                        If line.Trim() <> "" AndAlso Not line.StartsWith("#") Then devices.Add(New CaptureDevice(line))
                    Next
                    LoadedDevices(path) = devices
                End If
            End If
            Return New FilterCollection(devices)
        End Function
    End Class

    Friend Class FilterCollection
        Implements IVBCollection

        Private ReadOnly m_Items As IEnumerable

        Friend Sub New(ByVal items As IEnumerable)
            m_Items = items
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Items.GetEnumerator()
        End Function
    End Class

    ' One line of the devices file: "name | min max default" for the properties 0 to 4
    ' (Brightness, Contrast, Hue, Saturation, Sharpness).
    Friend Class CaptureDevice
        Implements IFilterClass, QuartzTypeLib.IFilterInfo

        Private ReadOnly m_Name As String
        Friend ReadOnly Minimum(4), Maximum(4), DefaultValue(4), Current(4) As Integer

        Friend Sub New(ByVal line As String)
            Dim fields() As String = line.Split("|"c)
            m_Name = fields(0).Trim()
            For index As Integer = 0 To 4
                Dim numbers() As String = fields(index + 1).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                Minimum(index) = Integer.Parse(numbers(0))
                Maximum(index) = Integer.Parse(numbers(1))
                DefaultValue(index) = Integer.Parse(numbers(2))
                Current(index) = DefaultValue(index)
            Next
        End Sub

        Public ReadOnly Property Name As String Implements IFilterClass.Name
            Get
                Return m_Name
            End Get
        End Property

        Public Function Create(ByVal graph As QuartzTypeLib.FilgraphManager) As Object Implements IFilterClass.Create
            graph.Filters.Add(Me)
            Return Me
        End Function
    End Class

    Public Class VideoProcAmpInfo
        Implements IAMPropertyInfo

        Private m_Device As CaptureDevice

        Public Sub SetFilter(ByVal filter As QuartzTypeLib.IFilterInfo) Implements IAMPropertyInfo.SetFilter
            m_Device = CType(filter, CaptureDevice)
        End Sub

        Public ReadOnly Property Minimum(ByVal index As Integer) As Integer
            Get
                Return m_Device.Minimum(index)
            End Get
        End Property

        Public ReadOnly Property Maximum(ByVal index As Integer) As Integer
            Get
                Return m_Device.Maximum(index)
            End Get
        End Property

        Public ReadOnly Property DefaultValue(ByVal index As Integer) As Integer
            Get
                Return m_Device.DefaultValue(index)
            End Get
        End Property

        Public Property Value(ByVal index As Integer) As Integer
            Get
                Return m_Device.Current(index)
            End Get
            Set(ByVal value As Integer)
                m_Device.Current(index) = value
                Console.WriteLine("{0}: {1} = {2}", m_Device.Name, index, value)
            End Set
        End Property
    End Class

End Namespace
