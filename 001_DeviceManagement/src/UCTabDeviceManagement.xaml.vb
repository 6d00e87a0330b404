' Shows a device-management dashboard with open checks conducted, open repairs and devices in data
' grids, plus customer, device and user filter views. refreshContent starts three worker threads.
' Each thread loads one list into a field and raises a private event, and that event's handler
' moves itself onto the UI dispatcher before binding its grid. The initializedHandlers flag gates
' most UI reactions: it becomes True once initializeDashboard has wired the expanders,
' double-clicks and the object-changed subscription, and handlers that fire earlier do nothing.
' Changes reported by ObjectCreationManager trigger reloads, while ribbon buttons and the
' navigation list switch tabs and open the selected object.
Imports RBControl
Imports RBControl.FilterManager
Imports System.Windows.Threading
Imports System.Threading
Imports System.Windows.Controls
Imports System.Collections.Generic
Imports System.Windows.Media.Animation
Imports RBControl.Configs
Imports System.Windows.Controls.Ribbon
Imports System.Data
Imports RBControl.DBs
Imports RBControl.HelperClasses
Imports RBControl.ACLs
Imports System.ComponentModel
Public Class UCTabDeviceManagement
    Inherits L1OverViewTabContent


    ''' <summary>
    ''' Fetched again on every Loaded, but used only to preselect the user combo box during the
    ''' one-time initialization.
    ''' </summary>
    Dim currentUser As RBControl.ACLs.Users
    ''' <summary>
    ''' Set once by initializeDashboard and never reset, so later Loaded events skip initialization
    ''' and only restore the subscription.
    ''' </summary>
    Dim initializedHandlers As Boolean = False

    ''' <summary>
    ''' These events are raised on the loader threads, so their handlers must move to the dispatcher
    ''' before touching controls.
    ''' </summary>
    Private Event ChecksConductedLoaded()
    Private Event RepairsLoaded()
    Private Event DevicesLoaded()
    ''' <summary>
    ''' Parameterless delegate used by each load handler to re-invoke itself on the UI thread.
    ''' </summary>
    Private Delegate Sub InWrongThreadDelegate()

    ''' <summary>
    ''' The loader threads assign a newly built list to these fields instead of filling them in
    ''' place, so the UI thread reads either the previous list or the complete new one.
    ''' </summary>
    Private checksConductedList As New List(Of ChecksConducted)
    Private repairList As New List(Of Repair)
    Private deviceList As New List(Of Device)

    Private _RootNameSpace As String = DeviceManagementConfig.RootNameSpace
    Public Overrides ReadOnly Property RootNameSpace As String
        Get
            Return _RootNameSpace
        End Get

    End Property

    Private _L0RootNameSpace As String = DeviceManagementConfig.RootNameSpace
    Public Overrides ReadOnly Property L0RootNameSpace As String
        Get
            Return _L0RootNameSpace
        End Get

    End Property


    ''' <summary>
    ''' On the first load the flag is False, so initializeDashboard makes the subscription. On later
    ''' loads, after Unloaded removed it, the remove-then-add pair restores exactly one subscription
    ''' even if Loaded fires twice in a row.
    ''' </summary>
    Private Sub Me_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        currentUser = ACLManager.getCurrentUser(L0RootNameSpace)
        If initializedHandlers Then
            RemoveHandler ObjectCreationManager.ObjectAddedOrChanged, AddressOf handleObjectManagerEvent
            AddHandler ObjectCreationManager.ObjectAddedOrChanged, AddressOf handleObjectManagerEvent
        End If
        initializeDashboard()


    End Sub

    ''' <summary>
    ''' Paired with Me_Loaded so a tab that is not shown receives no object-change refreshes.
    ''' </summary>
    Private Sub Me_Unloaded(sender As Object, e As RoutedEventArgs) Handles Me.Unloaded
        RemoveHandler ObjectCreationManager.ObjectAddedOrChanged, AddressOf handleObjectManagerEvent
    End Sub
    ''' <summary>
    ''' Each getter returns a new control that is not in the visual tree, so the base class gets
    ''' objects that are never shown. The dashboard has no edit mode of its own.
    ''' </summary>
    Public Overrides ReadOnly Property buttonOverviewEdit As Button
        Get
            Return New Button
        End Get
    End Property

    Public Overrides ReadOnly Property buttonOverviewCancel As Button
        Get
            Return New Button
        End Get
    End Property

    Public Overrides ReadOnly Property buttonOverviewSave As Button
        Get
            Return New Button
        End Get
    End Property

    Public Overrides ReadOnly Property overViewEditModeFirstFocus As UIElement
        Get
            Return New TextBox

        End Get
    End Property

    ''' <summary>
    ''' Returns the grid containing objects that will be toggled from Viewmode to Editmode when Edit-Button is clicked
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property gridForOverviewEditMode As List(Of Grid)
        Get
            ' An empty list means no grid is toggled into edit mode.
            Return New List(Of Grid)
        End Get
    End Property

    ''' <summary>
    ''' Returns the type of object, where OverView is designed for
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property overViewType As Type
        Get
            Return GetType(Device)
        End Get
    End Property

    ''' <summary>
    ''' Left empty; reloading happens through refreshContent and the object-change events instead.
    ''' </summary>
    Public Overrides Sub TabReloaded()
    End Sub
    ''' <summary>
    ''' Runs its body only once. The loader threads start before the flag is set, so their handlers
    ''' may run either before or after it becomes True. Until it is True they always bind the
    ''' unfiltered lists.
    ''' </summary>
    Private Sub initializeDashboard()
        If Not initializedHandlers Then

            refreshContent()

            AddHandler expChecks.Collapsed, AddressOf ExpanderToggled
            AddHandler expChecks.Expanded, AddressOf ExpanderToggled

            AddHandler expChecksCustomer.Collapsed, AddressOf ExpanderToggled
            AddHandler expChecksCustomer.Expanded, AddressOf ExpanderToggled

            AddHandler expRepair.Collapsed, AddressOf ExpanderToggled
            AddHandler expRepair.Expanded, AddressOf ExpanderToggled

            AddHandler expRepairCustomer.Collapsed, AddressOf ExpanderToggled
            AddHandler expRepairCustomer.Expanded, AddressOf ExpanderToggled

            AddHandler dgCustomerDevices.MouseDoubleClick, AddressOf dgDevice_MouseDoubleClick
            AddHandler dgRepair.MouseDoubleClick, AddressOf dgRepair_MouseDoubleClick
            AddHandler dgChecksConducted.MouseDoubleClick, AddressOf dgChecksConducted_MouseDoubleClick

            AddHandler ObjectCreationManager.ObjectAddedOrChanged, AddressOf handleObjectManagerEvent

            ' The selection is made while initializedHandlers is still False, so
            ' cboxFilterUsers_SelectionChanged ignores it and no user query runs yet.
            cboxFilterUsers.ItemsSource = ACLManager.userList(L0RootNameSpace, True)
            ' If the current user is not among the listed users, the combo box is left without a
            ' selection.
            If cboxFilterUsers.Items.Contains(currentUser) Then
                cboxFilterUsers.SelectedItem = currentUser
            End If

            initializedHandlers = True

        End If

    End Sub
    ''' <summary>
    ''' The threads are not joined and finish in any order, each raising its own event. A second
    ''' call while loads are running starts three more threads, and whichever assignment finishes
    ''' last wins.
    ''' </summary>
    Protected Overrides Sub refreshContent()
        Dim loadChecksConductedThread As New Thread(AddressOf loadChecksConducted)
        loadChecksConductedThread.Start()

        Dim loadRepairsThread As New Thread(AddressOf loadRepairs)
        loadRepairsThread.Start()

        Dim loadDevicesThread As New Thread(AddressOf loadDevices)
        loadDevicesThread.Start()

        LogManager.logDebug("Geräte-Dashboard wird aktualisiert..", True, Nothing)


    End Sub
    Private Sub loadChecksConducted()

        ' Runs on a worker thread; the complete list is assigned first and only then is the event
        ' raised to hand display to the UI thread.
        checksConductedList = ObjectCreationManager.getListByFilter("False", "closed", GetType(ChecksConducted), L0RootNameSpace, False).Cast(Of ChecksConducted).ToList
        RaiseEvent ChecksConductedLoaded()

    End Sub

    Private Sub loadRepairs()


        repairList = ObjectCreationManager.getListByFilter("False", "closed", GetType(Repair), L0RootNameSpace, False).Cast(Of Repair).ToList
        RaiseEvent RepairsLoaded()

    End Sub

    Private Sub loadDevices()


        ' Devices are sorted newest first here, which is why handleDevicesLoaded binds the field
        ' directly while the other two handlers sort when binding.
        deviceList = ObjectCreationManager.getObjectList(GetType(Device), L0RootNameSpace, False, False, False).Cast(Of Device).OrderByDescending(Function(x) x.createTime).ToList
        RaiseEvent DevicesLoaded()

    End Sub

  
    Private Sub dgChecksConducted_MouseDoubleClick(sender As Object, e As RoutedEventArgs)
        openDataGridSelectedRow(dgChecksConducted)


    End Sub

    Private Sub dgRepair_MouseDoubleClick(sender As Object, e As RoutedEventArgs)


        openDataGridSelectedRow(dgRepair)
    End Sub

    Private Sub dgDevice_MouseDoubleClick(sender As Object, e As RoutedEventArgs)
        openDataGridSelectedRow(dgCustomerDevices)

    End Sub
    ''' <summary>
    ''' Does nothing when no row is selected or the row is not a BaseClassData.
    ''' </summary>
    Private Sub openDataGridSelectedRow(dg As DataGrid)
        If Not IsNothing(dg.SelectedItem) Then
            Dim selectedObject As BaseClassData = TryCast(dg.SelectedItem, BaseClassData)
            If Not IsNothing(selectedObject) Then
                openObjectTabPage(selectedObject, Nothing)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only starts threads or runs a load, so it works from whatever thread raises
    ''' ObjectAddedOrChanged. Device, ChecksConducted, Repair, Ticket and TicketPosition must match
    ''' exactly, so a subclass of Device is ignored. Appointments are matched by IsAssignableFrom,
    ''' so any type implementing IAppointment triggers a full refresh.
    ''' </summary>
    Private Sub handleObjectManagerEvent(ByVal addedOrChangedObject As RBControl.BaseClassData)
        Try
            ' Before initialization no refresh is triggered.
            If Not initializedHandlers Then Exit Sub

            Dim objectType As Type = addedOrChangedObject.GetType

            If objectType = GetType(Device) OrElse
                    objectType = GetType(ChecksConducted) OrElse
                    objectType = GetType(Repair) OrElse
                    objectType = GetType(Ticket) OrElse
                    objectType = GetType(TicketPosition) OrElse
                    GetType(IAppointment).IsAssignableFrom(objectType) Then
                refreshContent()
            ElseIf objectType = GetType(PhoneCall) Then
                ' A PhoneCall reloads only the checks. This runs synchronously on the raising
                ' thread, and the resulting event then dispatches to the UI.
                loadChecksConducted()
            End If

        Catch ex As Exception
            LogManager.logError(ex, "Failed in handleObjectAddedOrChanged", True)
        End Try
    End Sub

    Private Sub handleChecksConductedLoaded() Handles Me.ChecksConductedLoaded

        Try


            ' Invoke blocks the worker until the UI thread has run this same method, which then
            ' passes CheckAccess. An interrupted wait is swallowed so the worker ends quietly.
            If Not Dispatcher.CheckAccess Then
                Try
                    Dispatcher.Invoke(New InWrongThreadDelegate(AddressOf handleChecksConductedLoaded))
                Catch ex As ThreadInterruptedException

                End Try
            Else
                ' With the user filter on, the loaded list is not shown. actualizeFilterForUsers
                ' re-queries both repairs and checks for that user, so each of the two load events
                ' runs both queries again.
                If initializedHandlers AndAlso chkFilterUsers.IsChecked Then
                    actualizeFilterForUsers()
                Else
                    ' Clearing first and assigning only a non-empty list leaves the grid with no
                    ' source when nothing was loaded.
                    dgChecksConducted.ItemsSource = Nothing
                    If checksConductedList.Count > 0 Then
                        ' Newest first. The grid gets a sorted copy and the field is left as loaded.
                        dgChecksConducted.ItemsSource = checksConductedList.OrderByDescending(Function(x) x.createTime).ToList
                    End If
                End If
            End If

        Catch ex As Exception
            LogManager.logError(ex, "Error initialising checksConducted", True)
        End Try
    End Sub

    Private Sub handleRepairLoaded() Handles Me.RepairsLoaded
        Try
            If Not Dispatcher.CheckAccess Then
                Try
                    Dispatcher.Invoke(New InWrongThreadDelegate(AddressOf handleRepairLoaded))
                Catch ex As ThreadInterruptedException

                End Try
            Else
                ' Same rule as for checks: the user filter replaces the loaded list with a fresh
                ' per-user query.
                If initializedHandlers AndAlso chkFilterUsers.IsChecked Then
                    actualizeFilterForUsers()
                Else
                    dgRepair.ItemsSource = Nothing
                    If repairList.Count > 0 Then
                        dgRepair.ItemsSource = repairList.OrderByDescending(Function(x) x.createTime).ToList
                    End If
                End If
            End If
        Catch ex As Exception
            LogManager.logError(ex, "Error initialising repairs", True)
        End Try
    End Sub

    Private Sub handleDevicesLoaded() Handles Me.DevicesLoaded
        Try


            If Not Dispatcher.CheckAccess Then
                Try
                    Dispatcher.Invoke(New InWrongThreadDelegate(AddressOf handleDevicesLoaded))
                Catch ex As ThreadInterruptedException

                End Try
            Else
                ' Binds the full list even when a device ID is typed into txtFilterDeviceID, so
                ' each refresh replaces a filtered device grid with all devices.
                dgDeviceDevices.ItemsSource = Nothing
                If deviceList.Count > 0 Then
                    dgDeviceDevices.ItemsSource = deviceList
                End If
            End If
        Catch ex As Exception
            LogManager.logError(ex, "Error initialising devices", True)
        End Try
    End Sub

''' <summary>
''' Compares the name of the selected list item with the three list item names. A selection matching
''' none of them leaves the tab unchanged, but the ribbon buttons are still synced.
''' </summary>
Private Sub lboxNavigation_SelectionChanged(sender As Object, e As System.Windows.Controls.SelectionChangedEventArgs) Handles lboxNavigation.SelectionChanged

        If initializedHandlers Then
            Dim selectedItemName As String = lboxNavigation.SelectedItem.name

            If selectedItemName = lbiDashboard.Name Then

                tabCtrlDashboard.SelectedItem = tabDashboard

            ElseIf selectedItemName = lbiCustomerView.Name Then

                tabCtrlDashboard.SelectedItem = tabCustomer

            ElseIf selectedItemName = lbiDevices.Name Then

                tabCtrlDashboard.SelectedItem = tabDevices

            End If

            adaptRibbonRadioButtons()

        End If
End Sub

''' <summary>
''' Each known button's checked state mirrors whether its tab is selected; the Calls button follows
''' tabUsers. Buttons with other names are left alone.
''' </summary>
Private Sub adaptRibbonRadioButtons()
        For Each button As RibbonRadioButton In RibbonRadioButtons("DeviceManagement")

            If button.Name = "rbbtnDeviceDashboardOverview" Then
                button.IsChecked = tabDashboard.IsSelected

            ElseIf button.Name = "rbbtnDeviceDashboardCustomer" Then
                button.IsChecked = tabCustomer.IsSelected

            ElseIf button.Name = "rbbtnDeviceDashboardDevice" Then
                button.IsChecked = tabDevices.IsSelected

            ElseIf button.Name = "rbbtnDeviceDashboardCalls" Then
                button.IsChecked = tabUsers.IsSelected

            ElseIf button.Name = "rbbtnDeviceDashboardDocuments" Then
                button.IsChecked = tabDocuments.IsSelected

            End If
        Next
    End Sub

    ''' <summary>
    ''' Only the first filter is used, and its Tag is matched by substring, customerID before
    ''' deviceID. Writing the text box also raises TextChanged, so a value such as "1234" runs the
    ''' customer filter there and again in the explicit call. A value such as "12" runs it only
    ''' through the explicit call.
    ''' </summary>
    Public Overrides Sub SetFilters(ByVal pendingFilters As List(Of Filter), ByVal getAllResults As Boolean)

        Dim customerIdFilter As String = "customerID"
        Dim deviceIdFilter As String = "deviceID"
        If Not IsNothing(pendingFilters) Then
            If pendingFilters.Count > 0 Then
                If pendingFilters.First.Tag.Contains(customerIdFilter) Then 'only handle first Filter, ignore the rest
                    ' selectItem sets the same tab again and also syncs the navigation list and
                    ' ribbon.
                    tabCtrlDashboard.SelectedItem = tabCustomer
                    txtFilterCustomerID.Text = pendingFilters.First.Value
                    selectItem(tabCustomer)

                    actualizeFilterForCustomer()

                ElseIf pendingFilters.First.Tag.Contains(deviceIdFilter) Then
                    tabCtrlDashboard.SelectedItem = tabDevices
                    txtFilterDeviceID.Text = pendingFilters.First.Value
                    selectItem(tabDevices)
                    actualizeFilterForDevices()

                End If

            End If
        End If


    End Sub
  
    ''' <summary>
    ''' Queries run synchronously on the UI thread. With the checkbox on but no user carrying an ID,
    ''' nothing changes. With it off, all open repairs and checks are shown with the plain headings.
    ''' </summary>
    Private Sub actualizeFilterForUsers()

        Dim selUser As Users = Nothing

        If chkFilterUsers.IsChecked AndAlso Not IsNothing(cboxFilterUsers.SelectedItem) AndAlso TypeOf cboxFilterUsers.SelectedItem Is Users Then
            Try
                selUser = CType(cboxFilterUsers.SelectedItem, Users)
            Catch ex As Exception
                'vermutlich ein Neuer: User
            End Try
            ' A user without an ID leaves the headings and grids as they were.
            If Not IsNothing(selUser) AndAlso selUser.ID.HasValue Then

                tbUsersChecks.Text = "Anstehende Prüfungen für  " & selUser.fullName
                tbUsersRepairs.Text = "Anstehende Reparaturen für Benutzer " & selUser.fullName

                ' The ID is concatenated into the filter text; for ID 17 the text becomes closed =
                ' 'false' AND userID = 17.
                Dim filteredRepairList As List(Of BaseClassData) = ObjectCreationManager.getListByFilter("closed = 'false' AND userID = " & selUser.ID, GetType(Repair), L0RootNameSpace)
                Dim filteredCheckList As List(Of ChecksConducted) = ObjectCreationManager.getListByFilter("closed = 'false' AND userID = " & selUser.ID, GetType(ChecksConducted), L0RootNameSpace).Cast(Of ChecksConducted).ToList

                dgRepair.ItemsSource = filteredRepairList.OrderByDescending(Function(x) x.createTime).ToList
                dgChecksConducted.ItemsSource = filteredCheckList.OrderByDescending(Function(x) x.createTime).ToList
            End If
        Else
            tbUsersChecks.Text = "Anstehende Prüfungen"
            tbUsersRepairs.Text = "Anstehende Reparaturen"
            ' This branch queries again instead of reusing repairList and checksConductedList.
            dgRepair.ItemsSource = ObjectCreationManager.getListByFilter("closed = 'false'", GetType(Repair), L0RootNameSpace).OrderByDescending(Function(x) x.createTime).ToList
            dgChecksConducted.ItemsSource = ObjectCreationManager.getListByFilter("closed = 'false'", GetType(ChecksConducted), L0RootNameSpace).OrderByDescending(Function(x) x.createTime).ToList
        End If

    End Sub

    Private Property customer As Object

    ''' <summary>
    ''' Empty or non-numeric text clears the view. Clearing text such as "abc" raises TextChanged,
    ''' which calls this method again with empty text. That call sets an already empty text, which
    ''' raises no further event, so the chain stops after one extra pass.
    ''' </summary>
    Private Sub actualizeFilterForCustomer()
        Dim filterCustomerID As Nullable(Of Integer)
        If Not String.IsNullOrEmpty(txtFilterCustomerID.Text) AndAlso StringHelper.isNumericInteger(txtFilterCustomerID.Text) Then
            Try
                filterCustomerID = Integer.Parse(txtFilterCustomerID.Text)
            Catch ex As Exception
                'Illegal Filter onCustomerID
            End Try
            ' If parsing failed, the value stays empty and the grids keep their previous content.
            If filterCustomerID.HasValue Then
                tbCustomerChecks.Text = "Prüfungen für Kunde " & filterCustomerID
                tbCustomerRepairs.Text = "Reparaturen für Kunde " & filterCustomerID
                tbCustomerDevices.Text = "Geräte von Kunde " & filterCustomerID

                ' Repairs and devices are filtered by customer in the query. Checks are loaded for
                ' all IDs above zero and filtered by customer in memory below; for customer 1234,
                ' every check is fetched and only those with customerID 1234 are kept.
                Dim filteredRepairList As List(Of BaseClassData) = ObjectCreationManager.getListByFilter("customerID = " & filterCustomerID, GetType(Repair), L0RootNameSpace)
                Dim filteredCheckList As List(Of ChecksConducted) = ObjectCreationManager.getListByFilter("checksConductedID > 0", GetType(ChecksConducted), L0RootNameSpace).Cast(Of ChecksConducted).ToList
                Dim filteredDeviceList As List(Of Device) = ObjectCreationManager.getListByFilter("customerID = " & filterCustomerID, GetType(Device), L0RootNameSpace).Cast(Of Device).ToList


                dgCustomerRepair.ItemsSource = filteredRepairList.OrderByDescending(Function(x) x.createTime).ToList
                ' Checks without a customerID are excluded explicitly, because comparing an empty
                ' Nullable would not give True.
                dgCustomerChecksConducted.ItemsSource = filteredCheckList.FindAll(Function(x) If(IsNothing(x.customerID), False, x.customerID = filterCustomerID)).OrderByDescending(Function(x) x.createTime).ToList
                dgCustomerDevices.ItemsSource = filteredDeviceList.FindAll(Function(x) x.customerID = filterCustomerID).OrderByDescending(Function(x) x.createTime).ToList


            End If

        Else
            ' Resets the headings and empties all three customer grids.
            txtFilterCustomerID.Text = ""
            tbCustomerChecks.Text = "Prüfungen"
            tbCustomerRepairs.Text = "Reparaturen"
            tbCustomerDevices.Text = "Geräte"
            dgCustomerRepair.ItemsSource = Nothing
            dgCustomerChecksConducted.ItemsSource = Nothing
            dgCustomerDevices.ItemsSource = Nothing
        End If


    End Sub

    ''' <summary>
    ''' A valid ID narrows the device grid to matching devices, otherwise the full deviceList is
    ''' shown. filterForDevice then fills or clears the detail grids.
    ''' </summary>
    Private Sub actualizeFilterForDevices()
        Dim filterDeviceID As Nullable(Of Integer)
        If Not String.IsNullOrEmpty(txtFilterDeviceID.Text) AndAlso StringHelper.isNumericInteger(txtFilterDeviceID.Text) Then
            Try
                filterDeviceID = Integer.Parse(txtFilterDeviceID.Text)
            Catch ex As Exception
                'Illegal Filter onDeviceID
            End Try
        End If

        If filterDeviceID.HasValue Then
            Dim filteredDeviceList As List(Of Device) = ObjectCreationManager.getListByFilter("deviceID = " & filterDeviceID, GetType(Device), L0RootNameSpace).Cast(Of Device).ToList
            dgDeviceDevices.ItemsSource = filteredDeviceList.FindAll(Function(x) x.deviceID = filterDeviceID).OrderByDescending(Function(x) x.createTime).ToList

        Else
            dgDeviceDevices.ItemsSource = deviceList
        End If
        ' When the ID is empty, filterForDevice also clears the text box and rebinds deviceList.
        filterForDevice(filterDeviceID)

    End Sub
    ''' <summary>
    ''' Selecting a row drives the detail grids without changing the text box. The branch with an ID
    ''' does not touch dgDeviceDevices, so the selection stays in place.
    ''' </summary>
    Private Sub dgDeviceDevices_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles dgDeviceDevices.SelectionChanged
        If initializedHandlers AndAlso Not IsNothing(dgDeviceDevices.SelectedItem) AndAlso TypeOf dgDeviceDevices.SelectedItem Is Device Then
            filterForDevice(CType(dgDeviceDevices.SelectedItem, Device).deviceID)

        End If

    End Sub

    Private Sub filterForDevice(filterDeviceID As Nullable(Of Integer))


        If filterDeviceID.HasValue Then


            tbDeviceChecks.Text = "Anstehende Prüfungen für Gerät " & filterDeviceID
            tbDeviceRepairs.Text = "Anstehende Reparaturen für Gerät " & filterDeviceID
            tbDeviceDevices.Text = "Gerät " & filterDeviceID


            ' Repairs are filtered by device in the query; checks are fetched as all open ones and
            ' narrowed by deviceID in memory.
            Dim filteredRepairList As List(Of BaseClassData) = ObjectCreationManager.getListByFilter("closed = 'false' AND deviceID = " & filterDeviceID, GetType(Repair), L0RootNameSpace)
            Dim filteredCheckList As List(Of ChecksConducted) = ObjectCreationManager.getListByFilter("closed = 'false'", GetType(ChecksConducted), L0RootNameSpace).Cast(Of ChecksConducted).ToList
            Dim filteredDeviceList As List(Of Device) = ObjectCreationManager.getListByFilter("deviceID = " & filterDeviceID, GetType(Device), L0RootNameSpace).Cast(Of Device).ToList

            dgDeviceRepair.ItemsSource = filteredRepairList.OrderByDescending(Function(x) x.createTime).ToList
            dgDeviceChecksConducted.ItemsSource = filteredCheckList.FindAll(Function(x) x.deviceID = filterDeviceID).OrderByDescending(Function(x) x.createTime).ToList

            ' Tickets are shown only when exactly one device has the ID; zero or several matches
            ' clear the grid.
            If filteredDeviceList.Count = 1 Then
                dgDeviceTickets.ItemsSource = filteredDeviceList.First.ticketList
            Else
                dgDeviceTickets.ItemsSource = Nothing
            End If

        Else
            ' Resets the headings, clears the detail grids and shows all devices again.
            txtFilterDeviceID.Text = ""
            tbDeviceChecks.Text = "Anstehende Prüfungen"
            tbDeviceRepairs.Text = "Anstehende Reparaturen"
            tbDeviceDevices.Text = "Gerät"
            dgDeviceRepair.ItemsSource = Nothing
            dgDeviceChecksConducted.ItemsSource = Nothing
            dgDeviceTickets.ItemsSource = Nothing
            dgDeviceDevices.ItemsSource = deviceList

        End If
    End Sub
  

    ''' <summary>
    ''' The parent grid comes from sender, while the expander that changed is taken from
    ''' OriginalSource, because Expanded and Collapsed are routed events that bubble up from nested
    ''' content.
    ''' </summary>
    Private Sub ExpanderToggled(sender As Object, e As RoutedEventArgs)
        If Not IsNothing(sender) AndAlso TypeOf sender Is Expander AndAlso TypeOf CType(sender, Expander).Parent Is Grid Then
            Dim parentGrid As Grid = CType(CType(sender, Expander).Parent, Grid)
            Dim theExpander As Expander = CType(e.OriginalSource, Expander)
            expandOrCollapseExpander(parentGrid, theExpander)


        End If


    End Sub
    ''' <summary>
    ''' Gives the expanded expander a star row and collapses its siblings. Each sibling's Collapsed
    ''' event re-enters through ExpanderToggled and shrinks that sibling's row to Auto. Siblings are
    ''' told apart by Name, so each expander in a grid needs a distinct Name.
    ''' </summary>
    Private Sub expandOrCollapseExpander(ByRef parentGrid As Grid, ByRef theExpander As Expander)
        Dim rowOfExpander As Integer = Grid.GetRow(theExpander)
        If theExpander.IsExpanded Then
            parentGrid.RowDefinitions(rowOfExpander).Height = New GridLength(1, GridUnitType.Star)


            For Each child As UIElement In parentGrid.Children
                If TypeOf child Is Expander AndAlso Not (CType(child, Expander)).Name.Equals(theExpander.Name) Then
                    CType(child, Expander).IsExpanded = False
                End If

            Next
        Else
            parentGrid.RowDefinitions(rowOfExpander).Height = New GridLength(1, GridUnitType.Auto)
        End If


    End Sub
    ''' <summary>
    ''' Runs the base handling first and stops if that handled the event. Names are compared in
    ''' upper case on both sides, so the match ignores case. A sender with an empty Tag skips every
    ''' branch but is still marked handled.
    ''' </summary>
    Public Overrides Sub HandleRibbonButtonEvent(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs)
        Try
            MyBase.HandleRibbonButtonEvent(sender, e)

            If e.Handled Then Exit Sub

            If Not IsNothing(sender) AndAlso Not String.IsNullOrEmpty(sender.tag) Then
                Dim senderName As String = sender.Name.ToString.ToUpper

                If senderName = "rbbtnDevManActimedSync".ToUpper Then

                    Dim myDataSet As New DataSet
                    Dim connStr As String = "Provider=Microsoft.ACE.OLEDB.12.0;data source=\\fileserver.example\share\sync\testdb.mdb"


                    ' Reads the whole table into myDataSet through DataBaseManager with
                    ' read-committed isolation.
                    DataBaseManager.DBtoDataSet("SELECT * FROM A3_DEV", "A3_DEV", Nothing, connStr, myDataSet, True, IsolationLevel.ReadCommitted)

                    If myDataSet.Tables.Count = 0 Then


                    End If

                ElseIf senderName = "rbbtnDevManDeviceNew".ToUpper Then
                    ' The new device gets a customer ID only when the customer tab is shown and
                    ' its filter text is a number. Otherwise it opens without one.
                    Dim device As New Device(True)
                    device.BeginEdit(device)

                    If tabCustomer.IsSelected AndAlso Not String.IsNullOrEmpty(txtFilterCustomerID.Text) AndAlso StringHelper.isNumericInteger(txtFilterCustomerID.Text) Then

                        Try
                            device.customerID = Integer.Parse(txtFilterCustomerID.Text)
                        Catch ex As Exception
                            'Illegal Filter onCustomerID
                        End Try

                    End If
                    openObjectTabPage(device, Nothing)

                ElseIf senderName = "rbbtnDevManShowConductedChecks".ToUpper Then
                    'open selected  checkConducted based on selected TabPage
                    Select Case tabCtrlDashboard.SelectedItem.Tag
                        ' Tabs are matched by Tag, and Select Case takes the first equal Case, so
                        ' the three tags must differ. Any other tab opens nothing.
                        Case tabDashboard.Tag

                            openDataGridSelectedRow(dgChecksConducted)
                        Case tabCustomer.Tag
                            openDataGridSelectedRow(dgCustomerChecksConducted)

                        Case tabDevices.Tag
                            openDataGridSelectedRow(dgDeviceChecksConducted)
                    End Select


                ElseIf senderName = "rbbtnDevManShowRepairs".ToUpper Then
                    'open selected  Repair based on selected TabPage

                    Select Case tabCtrlDashboard.SelectedItem.Tag
                        Case tabDashboard.Tag
                            openDataGridSelectedRow(dgRepair)
                        Case tabCustomer.Tag
                            openDataGridSelectedRow(dgCustomerRepair)

                        Case tabDevices.Tag

                            openDataGridSelectedRow(dgDeviceRepair)
                    End Select

                ElseIf senderName = "rbbtnDeviceDashboardOverview".ToUpper Then
                    ' Navigation goes through selectItem so the list box, tab control and ribbon
                    ' stay consistent.
                    selectItem(tabDashboard)

                ElseIf senderName = "rbbtnDeviceDashboardCustomer".ToUpper Then
                    selectItem(tabCustomer)

                ElseIf senderName = "rbbtnDeviceDashboardDevice".ToUpper Then
                    selectItem(tabDevices)


                End If
            End If
            ' Reached for every button, including unrecognised ones. When an exception is thrown
            ' it is skipped and the event stays unhandled.
            e.Handled = True
        Catch ex As Exception

            ' Access denials are logged separately from other errors.
            If TypeOf ex Is UnauthorizedAccessException Then
                LogManager.logAccessDenied(ex, "Zugriff verweigert: " & ex.Message, True)
            Else
                LogManager.logError(ex, "Fehler in Gerätedashboard aufgetreten.", True)
            End If
        End Try


    End Sub
    ''' <summary>
    ''' Setting the list box selection raises SelectionChanged, which after initialization also
    ''' selects the tab by name. The explicit assignment below covers the case before initialization
    ''' and names that match no tab.
    ''' </summary>
    Private Sub selectItem(item As TabItem)
        For Each listBoxItem As ListBoxItem In lboxNavigation.Items

            If listBoxItem.Tag = item.Tag Then
                lboxNavigation.SelectedItem = listBoxItem
            End If
        Next
        tabCtrlDashboard.SelectedItem = item
        adaptRibbonRadioButtons()
    End Sub

    ''' <summary>
    ''' Clearing non-empty text already raises TextChanged and runs the filter; the explicit call
    ''' runs it once more. When the text was already empty, only the explicit call runs.
    ''' </summary>
    Private Sub btnClearCustomerSearch_Click(sender As Object, e As RoutedEventArgs) Handles btnClearCustomerSearch.Click
        txtFilterCustomerID.Text = ""
        actualizeFilterForCustomer()
    End Sub

    Private Sub btnClearDeviceSearch_Click(sender As Object, e As RoutedEventArgs) Handles btnClearDeviceSearch.Click
        txtFilterDeviceID.Text = ""
        actualizeFilterForDevices()
    End Sub

    ''' <summary>
    ''' Customer IDs run a query only from four digits on: "123" does nothing, "1234" filters.
    ''' Non-numeric text is ignored until it is cleared.
    ''' </summary>
    Private Sub txtFilterCustomerID_TextChanged(sender As Object, e As TextChangedEventArgs) Handles txtFilterCustomerID.TextChanged
        If String.IsNullOrEmpty(txtFilterCustomerID.Text) Then
            actualizeFilterForCustomer()
        ElseIf txtFilterCustomerID.Text.Length >= 4 AndAlso StringHelper.isNumericInteger(txtFilterCustomerID.Text) Then
            actualizeFilterForCustomer()
        End If

    End Sub

    ''' <summary>
    ''' Device IDs filter from the first digit on.
    ''' </summary>
    Private Sub txtFilterDeviceID_TextChanged(sender As Object, e As TextChangedEventArgs) Handles txtFilterDeviceID.TextChanged
        If String.IsNullOrEmpty(txtFilterDeviceID.Text) Then
            actualizeFilterForDevices()
        ElseIf txtFilterDeviceID.Text.Length >= 1 AndAlso StringHelper.isNumericInteger(txtFilterDeviceID.Text) Then
            actualizeFilterForDevices()
        End If
    End Sub

    Private Sub cboxFilterUsers_SelectionChanged(sender As Object, e As System.Windows.Controls.SelectionChangedEventArgs) Handles cboxFilterUsers.SelectionChanged
        If initializedHandlers Then actualizeFilterForUsers()
    End Sub

    ''' <summary>
    ''' Checking or unchecking re-runs the user filter; unchecking shows all open repairs and checks
    ''' again.
    ''' </summary>
    Private Sub chkFilterUsers_Checked(sender As Object, e As RoutedEventArgs) Handles chkFilterUsers.Unchecked, chkFilterUsers.Checked
        If initializedHandlers Then actualizeFilterForUsers()
    End Sub
    Private Sub contextMenu_openObject(sender As Object, e As System.Windows.RoutedEventArgs)
        ' The row object is taken from the data grid that owns the context menu; nothing opens if
        ' none is found.
        Dim obj As RBControl.BaseClassData = RBControl.HelperClasses.ContextMenuHelper.getDataGridItemFromContextMenu(sender)
        If Not IsNothing(obj) Then
            openObjectTabPage(obj, Nothing)
        End If
    End Sub

    Private Sub contextMenu_NewAppointment(sender As Object, e As System.Windows.RoutedEventArgs)
        Dim obj As RBControl.BaseClassData = RBControl.HelperClasses.ContextMenuHelper.getDataGridItemFromContextMenu(sender)
        If Not IsNothing(obj) Then
            ' The appointment references the row object and takes its translated document name as
            ' subject before it is opened in its own tab.
            Dim appointment As New Appointment
            appointment.referencedObject = obj
            appointment.subject = obj.translatedDocumentName
            openObjectTabPage(appointment, Nothing)
        End If
    End Sub
End Class
