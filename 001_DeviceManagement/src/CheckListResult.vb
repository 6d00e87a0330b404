Imports RBControl

''' <summary>The value entered for one check field in one conducted check.</summary>
Public Class CheckListResult
    Inherits BaseClassData

    Public Property checkListResultID As Integer?
    Public Property checksConductedID As Integer?
    Public Property checkFieldID As Integer?
    Public Property stringValue As String
    Public Property intValue As Integer?
    Public Property floatValue As Double?
    Public Property dateValue As Date?
    Public Property booleanValue As Boolean?
    ''' <summary>True: accepted by the inspector, False: not accepted, Nothing: the value range decides.</summary>
    Public Property acceptedByUser As Boolean?
End Class
