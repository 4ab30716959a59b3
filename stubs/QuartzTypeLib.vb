' Stand-in for QuartzTypeLib, the ActiveMovie control type library of quartz.dll (a COM library
' over DirectShow, not to be had here): a filter graph that holds the filters created into it.
Namespace QuartzTypeLib

    Public Interface IFilterInfo
    End Interface

    Public Class FilgraphManager
        Friend ReadOnly Filters As New List(Of IFilterInfo)
    End Class

End Namespace
