Imports RBControl

''' <summary>A repair of a device; open until closed.</summary>
Public Class Repair
    Inherits BaseClassData

    Public Property repairID As Integer?
    Public Property repairName As String
    Public Property deviceID As Integer?
    Public Property customerID As Integer?
    Public Property ticketID As Integer?
    ''' <summary>
    ''' Links the repair to the conducted check it belongs to, by that check's checksConductedID;
    ''' Nothing leaves it unlinked.
    ''' </summary>
    Public Property checksConductedID As Integer?
    Public Property usersID As Integer?
    ''' <summary>
    ''' False while the repair is open; it stays open until this is set to True.
    ''' </summary>
    Public Property closed As Boolean
    Public Property status As String
    Public Property creation As Date?
    Public Property description As String
    ''' <summary>
    ''' Text held beside customerID and usersID, under the same names ChecksConducted uses.
    ''' </summary>
    Public Property customer As String
    Public Property user As String
    Public Property deviceType As String
    Public Property producer As String
    Public Property producerWebsite As String
    Public Property model As String
    Public Property serial As String
End Class
