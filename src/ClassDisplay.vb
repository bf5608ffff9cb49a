Imports System.Runtime.InteropServices

''' <summary>
''' Ändert den Anzeigemodus (Auflösung, Farbtiefe) eines Bildschirms über user32 (nur Windows).
''' </summary>
Public Class ClassDisplay

    ''' <summary>
    ''' Passed as the mode number, this makes EnumDisplaySettings fill in the mode the device is
    ''' using now instead of an entry from its mode list.
    ''' </summary>
    Private Const ENUM_CURRENT_SETTINGS As Integer = -1
    ''' <summary>
    ''' These bits go into dmFields and tell ChangeDisplaySettingsEx which DEVMODE members to apply.
    ''' </summary>
    Private Const DM_BITSPERPEL As Integer = &H40000
    Private Const DM_PELSWIDTH As Integer = &H80000
    Private Const DM_PELSHEIGHT As Integer = &H100000
    ''' <summary>
    ''' ChangeRes checks for this value only, so any other return code counts as failure.
    ''' </summary>
    Private Const DISP_CHANGE_SUCCESSFUL As Integer = 0

    ''' <summary>
    ''' The layout must match the native wide-character structure: the member order is fixed, and
    ''' each 32-character name field takes 64 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Private Structure DEVMODE
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public dmDeviceName As String
        Public dmSpecVersion As Short
        Public dmDriverVersion As Short
        Public dmSize As Short
        Public dmDriverExtra As Short
        Public dmFields As Integer
        Public dmPositionX As Integer
        Public dmPositionY As Integer
        Public dmDisplayOrientation As Integer
        Public dmDisplayFixedOutput As Integer
        Public dmColor As Short
        Public dmDuplex As Short
        Public dmYResolution As Short
        Public dmTTOption As Short
        Public dmCollate As Short
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public dmFormName As String
        Public dmLogPixels As Short
        Public dmBitsPerPel As Integer
        Public dmPelsWidth As Integer
        Public dmPelsHeight As Integer
        Public dmDisplayFlags As Integer
        Public dmDisplayFrequency As Integer
        Public dmICMMethod As Integer
        Public dmICMIntent As Integer
        Public dmMediaType As Integer
        Public dmDitherType As Integer
        Public dmReserved1 As Integer
        Public dmReserved2 As Integer
        Public dmPanningWidth As Integer
        Public dmPanningHeight As Integer
    End Structure

    ''' <summary>
    ''' With the Unicode CharSet, the call binds to the wide-character entry point, which matches
    ''' the string fields of DEVMODE.
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Unicode)>
    Private Shared Function EnumDisplaySettings(ByVal lpszDeviceName As String, ByVal iModeNum As Integer, ByRef lpDevMode As DEVMODE) As Boolean
    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Unicode)>
    Private Shared Function ChangeDisplaySettingsEx(ByVal lpszDeviceName As String, ByRef lpDevMode As DEVMODE, ByVal hwnd As IntPtr, ByVal dwflags As Integer, ByVal lParam As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' This name is passed unchanged to both API calls, so every method acts on the same screen.
    ''' </summary>
    Private myDeviceName As String

    Public Sub New(ByVal deviceName As String)
        myDeviceName = deviceName
    End Sub

    ''' <summary>
    ''' Setzt Auflösung und Farbtiefe des Bildschirms (nur für diese Sitzung, nicht in der
    ''' Registry). Gibt True zurück, wenn Windows die Änderung übernommen hat.
    ''' </summary>
    Public Function ChangeRes(ByVal size As Size, ByVal bitsPerPixel As Integer) As Boolean
        Dim dm As New DEVMODE
        ' dmSize must be set before the call so the API knows which structure size it gets.
        dm.dmSize = CShort(Marshal.SizeOf(GetType(DEVMODE)))
        ' The change starts from the current mode, so frequency, position and other members stay
        ' as they are.
        If Not EnumDisplaySettings(myDeviceName, ENUM_CURRENT_SETTINGS, dm) Then Return False
        dm.dmPelsWidth = size.Width
        dm.dmPelsHeight = size.Height
        dm.dmBitsPerPel = bitsPerPixel
        dm.dmFields = DM_BITSPERPEL Or DM_PELSWIDTH Or DM_PELSHEIGHT
        ' A flags value of 0 changes the mode for this session only and writes nothing to the
        ' registry.
        Return ChangeDisplaySettingsEx(myDeviceName, dm, IntPtr.Zero, 0, IntPtr.Zero) = DISP_CHANGE_SUCCESSFUL
    End Function

End Class
