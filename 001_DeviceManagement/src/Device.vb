Imports RBControl

''' <summary>A device of a customer that is checked and repaired.</summary>
Public Class Device
    Inherits BaseClassData

    ''' <summary>
    ''' Leaves createTime as Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' With isNew True, BaseClassData stamps createTime with the current time; with False,
    ''' createTime stays Nothing.
    ''' </summary>
    Public Sub New(isNew As Boolean)
        MyBase.New(isNew)
    End Sub

    Public Property deviceID As Integer?
    Public Property customerID As Integer?
    Public Property ticketID As Integer?
    Public Property deviceType As String
    Public Property producer As String
    Public Property producerWebsite As String
    Public Property model As String
    Public Property serial As String
    Public Property description As String

    ''' <summary>The host's tickets for this device.</summary>
    Public ReadOnly Property ticketList As List(Of Ticket)
        Get
            ' Queried again on each Get, so each read returns a new list. The filter becomes
            ' deviceID = '12' for ID 12, or deviceID = '' when deviceID is Nothing. Cast throws if
            ' any returned row is not a Ticket.
            Return ObjectCreationManager.getListByFilter(deviceID.ToString, "deviceID", GetType(Ticket), DeviceManagementConfig.RootNameSpace, False).Cast(Of Ticket).ToList
        End Get
    End Property
End Class
