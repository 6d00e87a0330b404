Imports RBControl

''' <summary>A check field at its position in a check list.</summary>
Public Class CheckFieldPosition
    Inherits BaseClassData

    Public Property checkFieldID As Integer?
    Public Property position As Integer
    Public Property fieldDescription As String
    Public Property checkFieldType As New CheckFieldType
End Class

''' <summary>The fields to check on a device, and the results entered for them.</summary>
Public Class CheckList
    Inherits BaseClassData

    Public Property checkListID As Integer?
    Public Property checkFieldPositions As New List(Of CheckFieldPosition)
    Public Property checkListResultList As New List(Of CheckListResult)

    ''' <summary>The results saved for the conducted check with that ID.</summary>
    Public Function getChecklistResultListByChecksConductedID(checksConductedID As Integer?) As List(Of CheckListResult)
        Return ObjectCreationManager.getListByFilter("checksConductedID = " & checksConductedID, GetType(CheckListResult), DeviceManagementConfig.RootNameSpace).Cast(Of CheckListResult).ToList
    End Function
End Class
