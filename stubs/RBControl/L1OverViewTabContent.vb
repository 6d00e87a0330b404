' STAND-IN: the host's base class of an overview tab (see HostStandIn.vb). Opening a tab page is
' logged, as there is no host window here.
Imports System.Windows.Controls.Ribbon

Public MustInherit Class L1OverViewTabContent
    Inherits UserControl

    Public MustOverride ReadOnly Property RootNameSpace As String
    Public MustOverride ReadOnly Property L0RootNameSpace As String
    Public MustOverride ReadOnly Property buttonOverviewEdit As Button
    Public MustOverride ReadOnly Property buttonOverviewCancel As Button
    Public MustOverride ReadOnly Property buttonOverviewSave As Button
    Public MustOverride ReadOnly Property overViewEditModeFirstFocus As UIElement
    Public MustOverride ReadOnly Property gridForOverviewEditMode As List(Of Grid)
    Public MustOverride ReadOnly Property overViewType As Type
    Public MustOverride Sub TabReloaded()
    Protected MustOverride Sub refreshContent()

    ''' <summary>The object this tab shows; an overview shows none.</summary>
    Public Property baseObject As BaseClassData

    Public ReadOnly Property GlobalWindow As Window
        Get
            Return Window.GetWindow(Me)
        End Get
    End Property

    Public Overridable Sub SetFilters(pendingFilters As List(Of FilterManager.Filter), getAllResults As Boolean)
    End Sub

    Public Overridable Sub HandleRibbonButtonEvent(sender As Object, e As RoutedEventArgs)
    End Sub

    ''' <summary>The radio buttons of the ribbon tab with that name; this stand-in has no ribbon.</summary>
    Public Function RibbonRadioButtons(ribbonTabName As String) As List(Of RibbonRadioButton)
        Return New List(Of RibbonRadioButton)
    End Function

    Public Sub openObjectTabPage(obj As BaseClassData, parameters As Object)
        LogManager.logDebug("open tab page for " & obj.translatedDocumentName, False, Nothing)
    End Sub

    ''' <summary>Opens the tab page a tag such as "TabPage=Device;deviceID=12" names.</summary>
    Public Function OpenRelatedTabPageByTag(window As Window, tag As String, parameters As Object) As Boolean
        LogManager.logDebug("open tab page " & tag, False, Nothing)
        Return tag.StartsWith("TabPage=")
    End Function

    ''' <summary>Click of a row button: opens the object its CommandParameter names, or else the one the
    ''' row's property named by its Tag holds (nothing when the row has no such value).</summary>
    Protected Sub OpenRelatedTabPage(sender As Object, e As RoutedEventArgs)
        Dim button = TryCast(sender, ButtonDranolor)
        If Not IsNothing(button) AndAlso Not IsNothing(button.CommandParameter) Then
            e.Handled = OpenRelatedTabPageByTag(GlobalWindow, "TabPage=" & button.RibbonButtonType.ToString & ";id=" & button.CommandParameter.ToString, Nothing)
        ElseIf Not IsNothing(button) AndAlso TypeOf button.Tag Is String Then
            Dim value = TryCast(button.DataContext, BaseClassData)?.getItemValue(button.Tag)
            If Not IsNothing(value) Then e.Handled = OpenRelatedTabPageByTag(GlobalWindow, "TabPage=" & button.RibbonButtonType.ToString & ";" & button.Tag & "=" & value.ToString, Nothing)
        End If
    End Sub

    Protected Sub OpenToolbarSearch(sender As Object, e As RoutedEventArgs)
        LogManager.logDebug("open search for " & overViewType.Name, False, Nothing)
    End Sub
End Class
