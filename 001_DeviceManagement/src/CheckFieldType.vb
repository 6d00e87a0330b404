Imports RBControl

''' <summary>
''' Type of a check field: its data type ("String", "Int32", "Float", "DateTime", "Boolean"), its unit
''' and the range of valid values (numbers or dates as text; for "Boolean" minValue 0 expects unchecked).
''' </summary>
Public Class CheckFieldType
    Inherits BaseClassData

    Public Class Lookup
        Public Property value As String
        Public Property description As String
    End Class

    Public Property checkFieldTypeID As Integer?
    Public Property dataType As New Lookup
    Public Property unit As New Lookup
    Public Property minValue As String
    Public Property maxValue As String
End Class
