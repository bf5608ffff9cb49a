''' <summary>
''' Plain property holder for a display's name, resolutions and rectangle.
''' </summary>
Public Class DeviceInfo

    Public Property DeviceName As String
    Public Property VerticalResolution As Integer
    Public Property HorizontalResolution As Integer
    Public Property MonitorArea As Drawing.Rectangle

End Class
