' STAND-IN: a plain replacement for RBControl, the framework of the host application that loads the
' DeviceManagement plug-in. The host can't be had here, so this holds only the types and members the
' plug-in uses, doing the least that lets its code run: there is no database (queries return no rows),
' tabs are "opened" by logging, and log entries go to the trace output.
Imports System.Data
Imports System.Windows.Controls.Ribbon

Public Delegate Sub InWrongThreadDelegate()

Public Enum ButtonTypeDranolor
    BaseDataObjectRow
    BaseDataObjectRowSpecific
End Enum

''' <summary>Base of the host's business objects.</summary>
Public Class BaseClassData
    Public Property createTime As Date?
    Public Property isEditing As Boolean

    Public Sub New()
    End Sub

    Public Sub New(isNew As Boolean)
        If isNew Then createTime = Date.Now
    End Sub

    Public Overridable ReadOnly Property translatedDocumentName As String
        Get
            Return Me.GetType.Name
        End Get
    End Property

    ''' <summary>The value of the property with that name, Nothing when there is none.</summary>
    Public Function getItemValue(name As String) As Object
        Dim prop = Me.GetType.GetProperty(name)
        Return If(IsNothing(prop), Nothing, prop.GetValue(Me, Nothing))
    End Function

    Public Sub BeginEdit(original As BaseClassData)
        isEditing = True
    End Sub
End Class

Public Class Customer
    Inherits BaseClassData
    Public Property customerID As Integer?
    Public Property customerName As String
End Class

Public Class Ticket
    Inherits BaseClassData
    Public Property ticketID As Integer?
    Public Property customerID As Integer?
    Public Property deviceID As Integer?
    Public Property status As String
    Public Property subject As String
End Class

Public Class TicketPosition
    Inherits BaseClassData
End Class

Public Class PhoneCall
    Inherits BaseClassData
End Class

Public Interface IAppointment
End Interface

Public Class Appointment
    Inherits BaseClassData
    Implements IAppointment
    Public Property referencedObject As BaseClassData
    Public Property subject As String
End Class

''' <summary>The host's data access. There is no database here: every query returns no rows.</summary>
Public Class ObjectCreationManager
    Public Shared Event ObjectAddedOrChanged(addedOrChangedObject As BaseClassData)

    Public Shared Function getListByFilter(filter As String, objectType As Type, rootNameSpace As String) As List(Of BaseClassData)
        Return New List(Of BaseClassData)
    End Function

    Public Shared Function getListByFilter(value As String, column As String, objectType As Type, rootNameSpace As String, useCache As Boolean) As List(Of BaseClassData)
        Return getListByFilter(column & " = '" & value & "'", objectType, rootNameSpace)
    End Function

    Public Shared Function getObjectList(objectType As Type, rootNameSpace As String, useCache As Boolean, includeDeleted As Boolean, includeArchived As Boolean) As List(Of BaseClassData)
        Return getListByFilter("", objectType, rootNameSpace)
    End Function
End Class

''' <summary>Writes the host's log entries to the trace output.</summary>
Public Class LogManager
    Public Shared Sub logDebug(message As String, showUser As Boolean, ex As Exception)
        Trace.WriteLine("DEBUG " & message)
    End Sub

    Public Shared Sub logError(ex As Exception, message As String, showUser As Boolean, Optional rethrow As Boolean = False)
        Trace.WriteLine("ERROR " & message & ": " & If(IsNothing(ex), "", ex.Message))
    End Sub

    Public Shared Sub logAccessDenied(ex As Exception, message As String, showUser As Boolean)
        Trace.WriteLine("ACCESS DENIED " & message)
    End Sub
End Class

Public Class FilterManager
    Public Class Filter
        Public Property Tag As String
        Public Property Value As String
    End Class
End Class

Public Class RibbonManager
    Public Class RibbonGroupsDranoLor
        Public Class RibbonButtonDranoLor
            Inherits RibbonButton
            Public Property RibbonButtonType As ButtonTypeDranolor
        End Class
    End Class

    Public Class RibbonTabsDranoLor
    End Class
End Class

''' <summary>Button in a grid row that opens the row's object (see L1OverViewTabContent.OpenRelatedTabPage).</summary>
Public Class ButtonDranolor
    Inherits Button
    Public Property RibbonButtonType As ButtonTypeDranolor
    ''' <summary>False keeps the button enabled while the tab is not in edit mode.</summary>
    Public Property Can_Edit As Boolean = True
    Public Property Header As Object
End Class

Public Class RBCDataGrid
    Inherits DataGrid
End Class

Public Class GlobalBrushes
    Public Class Dranolor
        Public Shared ReadOnly LightestBlue As Brush = New SolidColorBrush(Color.FromRgb(&HE3, &HF0, &HFB))
        Public Shared ReadOnly LightGray As Brush = New SolidColorBrush(Color.FromRgb(&HE6, &HE6, &HE6))
        Public Shared ReadOnly LightestGreen As Brush = New SolidColorBrush(Color.FromRgb(&HE8, &HF8, &HE8))
        Public Shared ReadOnly LightGreen As Brush = New SolidColorBrush(Color.FromRgb(&HC6, &HEF, &HC6))
        Public Shared ReadOnly Green As Brush = New SolidColorBrush(Color.FromRgb(&H5C, &HB8, &H5C))
        Public Shared ReadOnly Orange As Brush = New SolidColorBrush(Color.FromRgb(&HF0, &HA0, &H30))
        Public Shared ReadOnly LightOrange As Brush = New SolidColorBrush(Color.FromRgb(&HFC, &HDC, &HB0))

        Public Class DataState
            Public Shared ReadOnly LightGray As Brush = New SolidColorBrush(Color.FromRgb(&HD0, &HD0, &HD0))
            Public Shared ReadOnly LightRed As Brush = New SolidColorBrush(Color.FromRgb(&HF8, &HC0, &HC0))
        End Class
    End Class
End Class

Namespace ACLs
    Public Class Users
        Public Property ID As Integer?
        Public Property fullName As String

        Public Overrides Function Equals(obj As Object) As Boolean
            Dim other = TryCast(obj, Users)
            Return Not IsNothing(other) AndAlso Nullable.Equals(ID, other.ID)
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return ID.GetHashCode
        End Function

        Public Overrides Function ToString() As String
            Return fullName
        End Function
    End Class

    ''' <summary>Users of the host: here only the user this process runs as.</summary>
    Public Class ACLManager
        Public Shared Function getCurrentUser(rootNameSpace As String) As Users
            Return New Users With {.ID = 1, .fullName = Environment.UserName}
        End Function

        Public Shared Function userList(rootNameSpace As String, activeOnly As Boolean) As List(Of Users)
            Return New List(Of Users) From {getCurrentUser(rootNameSpace)}
        End Function
    End Class
End Namespace

Namespace DBs
    ''' <summary>No external database can be reached here: the DataSet stays without tables.</summary>
    Public Class DataBaseManager
        Public Shared Sub DBtoDataSet(sql As String, tableName As String, parameters As Object, connectionString As String, ds As DataSet, showErrors As Boolean, isolation As IsolationLevel)
            LogManager.logDebug("no database for " & tableName, False, Nothing)
        End Sub
    End Class
End Namespace

Namespace HelperClasses
    Public Class StringHelper
        Public Shared Function isNumericInteger(text As String) As Boolean
            Return Not String.IsNullOrEmpty(text) AndAlso text.All(Function(c) Char.IsDigit(c))
        End Function
    End Class

    Public Class ExpanderHelper
        ''' <summary>Marks a collapsed expander's header with the number of rows it hides.</summary>
        Public Shared Sub adaptHeader(exp As Expander)
            Dim grid = TryCast(exp.Content, DataGrid)
            exp.ToolTip = If(IsNothing(grid) OrElse exp.IsExpanded, Nothing, grid.Items.Count & " rows")
        End Sub
    End Class

    Public Class ContextMenuHelper
        ''' <summary>The row object of the data grid that owns the context menu of a menu item.</summary>
        Public Shared Function getDataGridItemFromContextMenu(sender As Object) As BaseClassData
            Dim menu = TryCast(TryCast(sender, MenuItem)?.Parent, ContextMenu)
            Dim grid = TryCast(menu?.PlacementTarget, DataGrid)
            Return TryCast(grid?.SelectedItem, BaseClassData)
        End Function
    End Class
End Namespace
