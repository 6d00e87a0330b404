Imports RBControl

''' <summary>A check that is due on a device at an interval.</summary>
Public Class ChecksForDevice
    Inherits BaseClassData

    Public Property checksID As Integer?
    Public Property deviceID As Integer?
    Public Property checksName As String
    Public Property interval As Integer?
    Public Property nextCheck As Date?
End Class
