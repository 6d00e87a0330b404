''' <summary>Settings of the device management module.</summary>
Public Class DeviceManagementConfig
    ''' <summary>Namespace under which the host keeps this module's objects, users and rights.</summary>
    Public Const RootNameSpace As String = "DeviceManagement"
End Class
