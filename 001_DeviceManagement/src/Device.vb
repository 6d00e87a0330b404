Imports RBControl

''' <summary>A device of a customer that is checked and repaired.</summary>
Public Class Device
    Inherits BaseClassData

    Public Sub New()
    End Sub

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
    Public Property ticketList As New List(Of Ticket)
End Class
