' Builds a WPF dashboard tab with three views: open repairs and checks per user, data for a
' customer ID typed by the user, and data for a device ID typed by the user. On first load,
' refreshContent starts three threads. Each thread fills one list field and raises a private
' event. The matching handler re-invokes itself on the UI thread through the Dispatcher and binds
' that list to a grid. The initializedHandlers flag is set once by initializeDashboard, and until
' then the navigation, user filter and object-change handlers do nothing. The filter methods query
' synchronously with filter strings built from the typed IDs, then expand each expander only when
' its grid has rows, while ribbon buttons, SetFilters and selectItem keep the tab, list box and
' ribbon radio buttons in step.
Imports RBControl
Imports System.Windows
Imports System.Threading
Imports RBControl.ACLs
Imports RBControl.Configs
Imports RBControl.ObjectCreationManager
Imports RBControl.LogManager
Imports RBControl.RibbonManager
Imports RBControl.DBs.DataBaseManager
Imports RBControl.RibbonManager.RibbonGroupsDranoLor
Imports RBControl.ACLs.ACLManager
Imports RBControl.RibbonManager.RibbonTabsDranoLor

Class UCTabDeviceDashboard
    Inherits L1OverViewTabContent

#Region "attributes"
    ''' <summary>
    ''' These events are raised on worker threads, so their handlers may first run off the UI thread
    ''' and must re-dispatch themselves.
    ''' </summary>
    Private Event ChecksConductedLoaded()
    Private Event RepairsLoaded()
    Private Event DevicesLoaded()

    Private currentUser As Users
    ''' <summary>
    ''' Set last in initializeDashboard. Before that, setting the user combo's items and selection
    ''' raises SelectionChanged, but actualizeFilterForUsers is skipped because this is still False.
    ''' </summary>
    Private initializedHandlers As Boolean = False
    ''' <summary>
    ''' The loader threads replace these list fields in one assignment rather than changing them in
    ''' place. The UI thread reads them only in the handler for the matching Loaded event.
    ''' </summary>
    Private checksConductedList As New List(Of ChecksConducted)
    Private repairList As New List(Of Repair)
    Private deviceList As New List(Of Device)
    ''' <summary>
    ''' Both namespace fields take the same config value; L0RootNameSpace is the one passed to every
    ''' query and user lookup in this class.
    ''' </summary>
    Private _RootNameSpace As String = DeviceManagementConfig.RootNameSpace
    Private _L0RootNameSpace As String = DeviceManagementConfig.RootNameSpace
#End Region

#Region "constructor"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "properties"
    Public Overrides ReadOnly Property RootNameSpace() As String
        Get
            Return _RootNameSpace
        End Get
    End Property
    Public Overrides ReadOnly Property L0RootNameSpace() As String
        Get
            Return _L0RootNameSpace
        End Get
    End Property
#End Region

#Region "initialization"
    ''' <summary>
    ''' The current user is re-read on every load. On later loads initializeDashboard does nothing,
    ''' so the shared object-change subscription that Me_Unloaded dropped is restored here. Removing
    ''' before adding keeps it from being attached twice.
    ''' </summary>
    Private Sub Me_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        currentUser = getCurrentUser(L0RootNameSpace)
        If initializedHandlers Then
            RemoveHandler ObjectCreationManager.ObjectAddedOrChanged, AddressOf handleObjectManagerEvent
            AddHandler ObjectCreationManager.ObjectAddedOrChanged, AddressOf handleObjectManagerEvent
        End If
        initializeDashboard()
    End Sub
    ''' <summary>
    ''' ObjectAddedOrChanged is a shared event, so staying subscribed would keep calling into an
    ''' unloaded tab and keep it reachable.
    ''' </summary>
    Private Sub Me_Unloaded(sender As Object, e As RoutedEventArgs) Handles Me.Unloaded
        RemoveHandler ObjectCreationManager.ObjectAddedOrChanged, AddressOf handleObjectManagerEvent
    End Sub
#End Region

#Region "abstract implementation"
    ''' <summary>
    ''' The tab offers no edit, save or cancel controls of its own. Each of these overrides gives
    ''' the base class a new, unattached control on every call.
    ''' </summary>
    Public Overrides ReadOnly Property buttonOverviewEdit As Controls.Button
        Get
            Return New Controls.Button
        End Get
    End Property
    Public Overrides ReadOnly Property buttonOverviewCancel As Controls.Button
        Get
            Return New Controls.Button
        End Get
    End Property
    Public Overrides ReadOnly Property buttonOverviewSave As Controls.Button
        Get
            Return New Controls.Button
        End Get
    End Property
    Public Overrides ReadOnly Property overViewEditModeFirstFocus As UIElement
        Get
            Return New Controls.TextBox
        End Get
    End Property
    Public Overrides ReadOnly Property gridForOverviewEditMode As List(Of Controls.Grid)
        Get
            Return New List(Of Controls.Grid)
        End Get
    End Property
    Public Overrides ReadOnly Property overViewType As Type
        Get
            Return GetType(Device)
        End Get
    End Property

    ''' <summary>
    ''' Intentionally empty; reloading is driven by refreshContent and by the object-change events.
    ''' </summary>
    Public Overrides Sub TabReloaded()

    End Sub
#End Region

#Region "dashboard initialization"
    ''' <summary>
    ''' Runs its body once per instance; the flag set at the end turns later calls into no-ops.
    ''' </summary>
    Private Sub initializeDashboard()
        If Not initializedHandlers Then
            ' The background loads start before the handler wiring below, so the two overlap.
            refreshContent()

            ' Every one of these expanders gets its header adapted whenever it opens or closes.
            Dim expanders = {expUsersChecksPending, expUsersRepairsPending, expCustomerDevice, expCustomerRepairs, expCustomerChecksConducted, _
                             expDeviceDevices, expDeviceRepairsPending, expDeviceRepairsConducted, expDeviceChecksPending, _
                             expDeviceChecksConducted, expDeviceTickets}
            For Each exp In expanders
                AddHandler exp.Expanded, AddressOf handleExpanderChanged
                AddHandler exp.Collapsed, AddressOf handleExpanderChanged
            Next

            ' Only these three grids open a row on double-click; the other grids depend on ribbon
            ' buttons or the context menu.
            AddHandler dgCustomerDevices.MouseDoubleClick, AddressOf datagrid_MouseDoubleClick
            AddHandler dgUsersRepairsPending.MouseDoubleClick, AddressOf datagrid_MouseDoubleClick
            AddHandler dgUsersChecksPending.MouseDoubleClick, AddressOf datagrid_MouseDoubleClick

            AddHandler ObjectCreationManager.ObjectAddedOrChanged, AddressOf handleObjectManagerEvent

            ' Contains uses the Users type's equality, so the current user is preselected only if
            ' the list holds a matching instance; otherwise no user is selected.
            cboxFilterUsers.ItemsSource = ACLManager.userList(L0RootNameSpace, True)
            If cboxFilterUsers.Items.Contains(currentUser) Then
                cboxFilterUsers.SelectedItem = currentUser
            End If
            ' The device ID box is empty at this point, so this takes the no-ID branch: it binds
            ' whatever deviceList holds so far and clears the device detail grids.
            actualizeFilterForDevices()
            initializedHandlers = True
        End If
    End Sub
    ''' <summary>
    ''' No thread is joined, so the three Loaded events can arrive in any order. Each handler
    ''' touches only its own grid, so the order does not matter.
    ''' </summary>
    Protected Overrides Sub refreshContent()
        'we want to load the lists as fast as possible and not wait for the previous loaded 

        Dim checksConductedThread As New System.Threading.Thread(AddressOf loadChecksConducted)
        checksConductedThread.Start()
        Dim repairsThread As New System.Threading.Thread(AddressOf loadRepairs)
        repairsThread.Start()
        Dim deviceThread As New System.Threading.Thread(AddressOf loadDevices)
        deviceThread.Start()
        logDebug("Geräte-Dashboard wird aktualisiert..", True, Nothing)
    End Sub
    Private Sub loadChecksConducted()
        ' Fetched on a worker thread; the handler binds the result to the user view's pending
        ' checks grid.
        checksConductedList = getListByFilter("False", "closed", GetType(ChecksConducted), L0RootNameSpace, False).Cast(Of ChecksConducted).ToList
        RaiseEvent ChecksConductedLoaded()
    End Sub
    Private Sub loadRepairs()
        repairList = getListByFilter("False", "closed", GetType(Repair), L0RootNameSpace, False).Cast(Of Repair).ToList
        RaiseEvent RepairsLoaded()
    End Sub
    Private Sub loadDevices()
        ' Loads every device without a filter; this list is what the device view shows when no
        ' device ID is typed.
        deviceList = getObjectList(GetType(Device), L0RootNameSpace, False, False, False).Cast(Of Device).ToList
        RaiseEvent DevicesLoaded()
    End Sub
#End Region

#Region "datagrids"
    ''' <summary>
    ''' The sender is passed on as an RBCDataGrid, so this handler suits only grids of that type.
    ''' </summary>
    Private Sub datagrid_MouseDoubleClick(sender As Object, e As RoutedEventArgs)
        openDataGridSelectedRow(sender)
    End Sub
    ''' <summary>
    ''' Nothing happens when no row is selected or when the row is not a BaseClassData.
    ''' </summary>
    Private Sub openDataGridSelectedRow(dg As RBCDataGrid)
        If Not IsNothing(dg.SelectedItem) Then
            Dim selectedObject As BaseClassData = TryCast(dg.SelectedItem, BaseClassData)
            If Not IsNothing(selectedObject) Then
                openObjectTabPage(selectedObject, Nothing)
            End If
        End If
    End Sub
#End Region

    Private Sub handleObjectManagerEvent(addedOrChangedObject As BaseClassData)
        Try
            If Not initializedHandlers Then
                'when the tab is not initialized we do not need to handle events as the tab content is initialized when the tab is set visible
                Return
            End If

            ' Changes that arrive while the tab is hidden are dropped, not queued.
            If Not Me.IsVisible Then
                Return
            End If

            Dim objType As Type = addedOrChangedObject.GetType
            ' The concrete types are matched exactly, so a subclass of Device would not match,
            ' while IAppointment matches any implementer. Any match reloads all three lists on new
            ' threads.
            If objType = GetType(Device) OrElse
                    objType = GetType(ChecksConducted) OrElse
                    objType = GetType(Repair) OrElse
                    objType = GetType(Ticket) OrElse
                    objType = GetType(TicketPosition) OrElse
                    TypeOf addedOrChangedObject Is IAppointment Then

                refreshContent()
            ElseIf objType = GetType(PhoneCall) Then
                ' A PhoneCall reloads only the checks list, and it does so on the thread that
                ' raised the change. The Loaded handler then moves the binding onto the UI thread.
                loadChecksConducted()
            End If
        Catch ex As Exception
            logError(ex, "Failed in handleObjectAddedOrChanged", True, False)
        End Try
    End Sub

#Region "events"
    ''' <summary>
    ''' Dispatcher.Invoke blocks the worker until the UI thread reruns this method, where
    ''' CheckAccess is true and the else branch binds the grid. An interrupt during that wait is
    ''' swallowed.
    ''' </summary>
    Private Sub handleChecksConductedLoaded() Handles Me.ChecksConductedLoaded
        Try
            If Not Dispatcher.CheckAccess Then
                Try
                    Dispatcher.Invoke(New InWrongThreadDelegate(AddressOf handleChecksConductedLoaded))
                Catch ex As ThreadInterruptedException
                End Try
            Else
                ' Clearing ItemsSource first means an empty result leaves the grid empty rather
                ' than showing the last list. While the user filter is on, a background reload
                ' shows that user's rows again.
                If initializedHandlers AndAlso chkFilterUsers.IsChecked Then
                    ' With the user filter on, the list loaded in the background is not used;
                    ' actualizeFilterForUsers queries both user grids again.
                    actualizeFilterForUsers()
                Else
                    dgUsersChecksPending.ItemsSource = Nothing
                    If checksConductedList.Count > 0 Then
                        ' Rows are shown newest ID first, e.g. IDs 3, 9, 5 show as 9, 5, 3.
                        dgUsersChecksPending.ItemsSource = checksConductedList.OrderByDescending(Function(x) x.checksConductedID).ToList
                    End If
                End If
            End If
        Catch ex As Exception
            logError(ex, "Error initialising checksConducted", True, False)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the checks handler, applied to the pending repairs grid.
    ''' </summary>
    Private Sub handleRepairLoaded() Handles Me.RepairsLoaded
        Try
            If Not Dispatcher.CheckAccess Then
                Try
                    Dispatcher.Invoke(New InWrongThreadDelegate(AddressOf handleRepairLoaded))
                Catch ex As ThreadInterruptedException
                End Try
            Else
                If initializedHandlers AndAlso chkFilterUsers.IsChecked Then
                    actualizeFilterForUsers()
                Else
                    dgUsersRepairsPending.ItemsSource = Nothing
                    If repairList.Count > 0 Then
                        dgUsersRepairsPending.ItemsSource = repairList.OrderByDescending(Function(x) x.repairID).ToList
                    End If
                End If
            End If
        Catch ex As Exception
            logError(ex, "Error initialising repairs", True, False)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the full device list. If the device ID box is empty, it also clears the selection so
    ''' that no device appears chosen.
    ''' </summary>
    Private Sub handleDevicesLoaded() Handles Me.DevicesLoaded
        Try
            If Not Dispatcher.CheckAccess Then
                Try
                    Dispatcher.Invoke(New InWrongThreadDelegate(AddressOf handleDevicesLoaded))
                Catch ex As ThreadInterruptedException
                End Try
            Else
                dgDeviceDevices.ItemsSource = Nothing
                If deviceList.Count > 0 Then
                    dgDeviceDevices.ItemsSource = deviceList
                    If Me.txtFilterDeviceID.Text = "" Then
                        dgDeviceDevices.SelectedItem = Nothing
                    End If
                End If
            End If
        Catch ex As Exception
            logError(ex, "Error initialising devices", True, False)
        End Try
    End Sub
#End Region

#Region "lb event"
    Private Sub lboxNavigation_SelectionChanged(sender As Object, e As Controls.SelectionChangedEventArgs) Handles lboxNavigation.SelectionChanged
        If initializedHandlers Then
            ' SelectedItem is read late-bound through its name. Only three items switch tabs; any
            ' other item only resynchronises the ribbon.
            Select Case CStr(lboxNavigation.SelectedItem.name) 'Handle each case based on the name of the ListBoxItem.
                Case lbiDashboard.Name
                    tabCtrlDashboard.SelectedItem = tabDashboard
                Case lbiCustomerView.Name
                    tabCtrlDashboard.SelectedItem = tabCustomer
                Case lbiDevices.Name
                    tabCtrlDashboard.SelectedItem = tabDevices
            End Select
            adaptRibbonRadioButtons()
        End If
    End Sub
    Private Sub adaptRibbonRadioButtons()
        ' Each known radio button mirrors its tab's IsSelected, and buttons with other names are
        ' left as they are.
        For Each but In RibbonRadioButtons("DeviceDashboard")
            If but.Name = "rbbtnDeviceDashboardOverview" Then
                but.IsChecked = tabDashboard.IsSelected
            ElseIf but.Name = "rbbtnDeviceDashboardCustomer" Then
                but.IsChecked = tabCustomer.IsSelected
            ElseIf but.Name = "rbbtnDeviceDashboardDevice" Then
                but.IsChecked = tabDevices.IsSelected
            ElseIf but.Name = "rbbtnDeviceDashboardCalls" Then
                but.IsChecked = tabUsers.IsSelected
            ElseIf but.Name = "rbbtnDeviceDashboardDocuments" Then
                but.IsChecked = tabDocuments.IsSelected
            End If
        Next
    End Sub
#End Region

#Region "filters"
    Public Overrides Sub SetFilters(ByVal pendingFilters As List(Of FilterManager.Filter), ByVal getAllResults As Boolean)
        Dim customerIdentifier = "customerID"
        Dim deviceIdentifier = "deviceID"
        If Not IsNothing(pendingFilters) AndAlso pendingFilters.Count > 0 Then
            If pendingFilters.First.Tag.Contains(customerIdentifier) Then
                tabCtrlDashboard.SelectedItem = tabCustomer
                txtFilterCustomerID.Text = pendingFilters.First.Value
                selectItem(tabCustomer)
                actualizeFilterForCustomer()
            ElseIf pendingFilters.First.Tag.Contains(deviceIdentifier) Then
                tabCtrlDashboard.SelectedItem = tabDevices
                txtFilterDeviceID.Text = pendingFilters.First.Value
                selectItem(tabDevices)
                actualizeFilterForDevices()
            End If
        End If
    End Sub
#Region "user filter"
    Private Sub actualizeFilterForUsers()
        Dim selUser As Users = Nothing
        ' IsChecked is a nullable Boolean, and Nothing counts as unchecked here, leading to the
        ' unfiltered branch.
        If chkFilterUsers.IsChecked AndAlso Not IsNothing(cboxFilterUsers.SelectedItem) AndAlso TypeOf cboxFilterUsers.SelectedItem Is Users Then
            Try
                selUser = cboxFilterUsers.SelectedItem
            Catch ex As Exception

            End Try
            ' A selected user without an ID leaves both grids as they were.
            If Not IsNothing(selUser) AndAlso selUser.ID.HasValue Then
                ' The ID is appended to the filter text, e.g. ID 7 gives closed = 'false' AND
                ' usersID = 7.
                Dim filter As String = "closed = 'false' AND usersID = " & selUser.ID
                Dim repairList As List(Of Repair) = getListByFilter(filter, GetType(Repair), L0RootNameSpace).Cast(Of Repair).ToList
                Dim checkList As List(Of ChecksConducted) = ObjectCreationManager.getListByFilter(filter, GetType(ChecksConducted), L0RootNameSpace).Cast(Of ChecksConducted).ToList

                dgUsersRepairsPending.ItemsSource = repairList.OrderByDescending(Function(x) x.repairID).ToList
                dgUsersChecksPending.ItemsSource = checkList.OrderByDescending(Function(x) x.checksConductedID).ToList
            End If
        Else
            ' With no user filter, all open repairs and checks are bound as returned, without
            ' sorting by ID.
            dgUsersRepairsPending.ItemsSource = getListByFilter("closed = 'false'", GetType(Repair), L0RootNameSpace)
            dgUsersChecksPending.ItemsSource = getListByFilter("closed = 'false'", GetType(ChecksConducted), L0RootNameSpace)
        End If
    End Sub
#End Region
#Region "customer filter"
    Private _customer As Object
    Private Property customer() As Object
        Get
            Return _customer
        End Get
        Set(ByVal value As Object)
            _customer = value
        End Set
    End Property
    Private Sub actualizeFilterForCustomer()
        Dim cusID As Nullable(Of Integer) = Nothing
        ' If the text passes the numeric check but Parse still throws, cusID stays Nothing and no
        ' grid changes. Only the expanders are re-adapted.
        If Not String.IsNullOrEmpty(txtFilterCustomerID.Text) AndAlso HelperClasses.StringHelper.isNumericInteger(txtFilterCustomerID.Text) Then
            Try
                cusID = Integer.Parse(txtFilterCustomerID.Text)
            Catch ex As Exception

            End Try
            If cusID.HasValue Then
                dgCustomerCustomers.ItemsSource = getListByFilter("customerID = " & cusID, GetType(Customer), L0RootNameSpace)
                ' The customer grid decides everything: a match selects the first customer and
                ' loads that customer's related rows.
                If dgCustomerCustomers.Items.Count > 0 Then
                    dgCustomerCustomers.SelectedItem = dgCustomerCustomers.Items(0)
                    Dim repairList As List(Of Repair) = getListByFilter("customerID = " & cusID, GetType(Repair), L0RootNameSpace).Cast(Of Repair).ToList
                    Dim checkList As List(Of ChecksConducted) = getListByFilter("checksConductedID > 0", GetType(ChecksConducted), L0RootNameSpace).Cast(Of ChecksConducted).ToList
                    Dim deviceList As List(Of Device) = getListByFilter("customerID = " & cusID, GetType(Device), L0RootNameSpace).Cast(Of Device).ToList
                    dgCustomerRepairs.ItemsSource = repairList.OrderByDescending(Function(x) x.repairID).ToList
                    ' Checks without a customer ID are dropped before comparing.
                    dgCustomerChecksConducted.ItemsSource = checkList.FindAll(Function(x) Not IsNothing(x.customerID) AndAlso x.customerID = cusID).OrderByDescending(Function(x) x.checksConductedID).ToList
                    dgCustomerDevices.ItemsSource = deviceList.FindAll(Function(x) x.customerID = cusID).OrderByDescending(Function(x) x.deviceID).ToList
                Else
                    ' An unknown ID clears the text box. For "9999" with no match, clearing raises
                    ' TextChanged with empty text, which calls this method again through the else
                    ' branch.
                    txtFilterCustomerID.Text = ""
                    dgCustomerCustomers.ItemsSource = Nothing
                    dgCustomerRepairs.ItemsSource = Nothing
                    dgCustomerChecksConducted.ItemsSource = Nothing
                    dgCustomerDevices.ItemsSource = Nothing
                End If
            End If
        Else
            'this updates if we do not filter for customers but we clear the filtertext
            txtFilterCustomerID.Text = ""
            dgCustomerCustomers.ItemsSource = Nothing
            dgCustomerRepairs.ItemsSource = Nothing
            dgCustomerChecksConducted.ItemsSource = Nothing
            dgCustomerDevices.ItemsSource = Nothing
        End If
        ' Each expander opens only if its grid now has rows.
        adaptExpanderCollapsed(expCustomerDevice)
        adaptExpanderCollapsed(expCustomerRepairs)
        adaptExpanderCollapsed(expCustomerChecksConducted)
    End Sub
#End Region
#Region "device filter"
    ''' <summary>
    ''' Unlike the customer filter, a Parse failure here leads to the else branch, which shows all
    ''' devices.
    ''' </summary>
    Private Sub actualizeFilterForDevices()
        Dim devID As Nullable(Of Integer) = Nothing
        If Not String.IsNullOrEmpty(txtFilterDeviceID.Text) AndAlso HelperClasses.StringHelper.isNumericInteger(txtFilterDeviceID.Text) Then
            Try
                devID = Integer.Parse(txtFilterDeviceID.Text)
            Catch ex As Exception

            End Try
        End If
        If devID.HasValue Then
            ' When exactly one device matches, it is selected so that the tickets grid below can
            ' use it.
            Dim deviceList As List(Of Device) = getListByFilter("deviceID = " & devID, GetType(Device), L0RootNameSpace).Cast(Of Device).ToList
            dgDeviceDevices.ItemsSource = deviceList
            If deviceList.Count > 0 Then
                dgDeviceDevices.SelectedItem = deviceList(0)
            End If
            ' The conducted and pending repair grids differ only in the closed flag, true versus
            ' false.
            Dim repairConductedList As List(Of Repair) = getListByFilter("closed = 'true' AND deviceID = " & devID, GetType(Repair), L0RootNameSpace).Cast(Of Repair).ToList
            Dim repairPendingList As List(Of Repair) = getListByFilter("closed = 'false' AND deviceID = " & devID, GetType(Repair), L0RootNameSpace).Cast(Of Repair).ToList
            ' The checks conducted grid receives this device's open ChecksConducted rows, while
            ' the checks pending grid receives its ChecksForDevice rows.
            Dim checkList As List(Of ChecksConducted) = getListByFilter("closed = 'false' AND deviceID = " & devID, GetType(ChecksConducted), L0RootNameSpace).Cast(Of ChecksConducted).ToList
            Dim checkForDeviceList As List(Of ChecksForDevice) = getListByFilter("deviceID = " & devID, GetType(ChecksForDevice), L0RootNameSpace).Cast(Of ChecksForDevice).ToList
            dgDeviceRepairsConducted.ItemsSource = repairConductedList.OrderByDescending(Function(x) x.repairID).ToList
            dgDeviceRepairsPending.ItemsSource = repairPendingList.OrderByDescending(Function(x) x.repairID).ToList
            dgDeviceChecksConducted.ItemsSource = checkList.OrderByDescending(Function(x) x.checksConductedID).ToList
            dgDeviceChecksPending.ItemsSource = checkForDeviceList
            If Not IsNothing(dgDeviceDevices.SelectedItem) Then
                ' Tickets come from the selected device's ticketList, not from a separate query.
                dgDeviceTickets.ItemsSource = CType(dgDeviceDevices.SelectedItem, Device).ticketList
            Else
                dgDeviceTickets.ItemsSource = Nothing
            End If
        Else
            'this updates if we do not filter for devices but we clear the filtertext
            dgDeviceDevices.ItemsSource = deviceList
            If Me.txtFilterDeviceID.Text = "" Then
                dgDeviceDevices.SelectedItem = Nothing
            End If

            ' Clearing non-empty text raises TextChanged, which calls this method again through
            ' the empty-text path.
            txtFilterDeviceID.Text = ""
            dgDeviceTickets.ItemsSource = Nothing
            dgDeviceRepairsPending.ItemsSource = Nothing
            dgDeviceRepairsConducted.ItemsSource = Nothing
            dgDeviceChecksPending.ItemsSource = Nothing
            dgDeviceChecksConducted.ItemsSource = Nothing
            ' The device selection is cleared whether or not the text was empty.
            dgDeviceDevices.SelectedItem = Nothing
        End If
        adaptExpanderCollapsed(expDeviceChecksPending)
        adaptExpanderCollapsed(expDeviceChecksConducted)
        adaptExpanderCollapsed(expDeviceRepairsPending)
        adaptExpanderCollapsed(expDeviceRepairsConducted)
        adaptExpanderCollapsed(expDeviceTickets)
    End Sub
#End Region
#End Region

#Region "expander"
    ''' <summary>
    ''' Finds a DataGrid that is either the expander's content or directly inside a ScrollViewer.
    ''' With any other content, nothing changes. Expansion follows the row count, while visibility
    ''' follows whether a DataContext is set.
    ''' </summary>
    Private Sub adaptExpanderCollapsed(exp As Controls.Expander)
        If Not IsNothing(exp) AndAlso Not IsNothing(exp.Content) Then
            Dim dataGrid As Controls.DataGrid = Nothing
            If TypeOf exp.Content Is Controls.DataGrid OrElse TypeOf exp.Content Is RBCDataGrid Then
                dataGrid = exp.Content
            ElseIf TypeOf exp.Content Is Controls.ScrollViewer Then
                If TypeOf CType(exp.Content, Controls.ScrollViewer).Content Is Controls.DataGrid OrElse TypeOf CType(exp.Content, Controls.ScrollViewer).Content Is RBCDataGrid Then
                    dataGrid = CType(exp.Content, Controls.ScrollViewer).Content
                End If
            End If
            If Not IsNothing(dataGrid) Then
                exp.IsExpanded = dataGrid.Items.Count > 0
                exp.Visibility = If(Not IsNothing(exp.DataContext), Visibility.Visible, Visibility.Collapsed)
            End If
        End If
    End Sub
    Private Sub handleExpanderChanged(sender As Object, e As EventArgs)
        If TypeOf sender Is Controls.Expander Then
            HelperClasses.ExpanderHelper.adaptHeader(sender)
        End If
    End Sub
    ''' <summary>
    ''' The expander acted on is e.OriginalSource, which can be a nested expander rather than
    ''' sender. Only the sender's parent Grid is resized.
    ''' </summary>
    Private Sub ExpanderToggled(ByVal sender As Object, ByVal e As RoutedEventArgs)
        If Not IsNothing(sender) Then
            If TypeOf sender Is Controls.Expander Then
                If TypeOf CType(sender, Controls.Expander).Parent Is Controls.Grid Then
                    Dim parGrid As Controls.Grid = CType(sender, Controls.Expander).Parent
                    Dim toExpand As Controls.Expander = e.OriginalSource
                    expandOrCollapseExpander(parGrid, toExpand)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works as an accordion. The opened expander's row takes the remaining height, and every
    ''' sibling expander with a different Name is collapsed. A collapsed expander's row shrinks to
    ''' its content size.
    ''' </summary>
    Private Sub expandOrCollapseExpander(ByRef parentGrid As Controls.Grid, ByRef theExpander As Controls.Expander)
        Dim row As Integer = Controls.Grid.GetRow(theExpander)
        If theExpander.IsExpanded Then
            parentGrid.RowDefinitions(row).Height = New GridLength(1, GridUnitType.Star)
            For Each item As UIElement In parentGrid.Children
                If TypeOf item Is Controls.Expander Then
                    If Not CType(item, Controls.Expander).Name.Equals(theExpander.Name) Then
                        CType(item, Controls.Expander).IsExpanded = False
                    End If
                End If
            Next
        Else
            parentGrid.RowDefinitions(row).Height = New GridLength(1, GridUnitType.Auto)
        End If
    End Sub

#End Region

#Region "ribbonHandling"
    ''' <summary>
    ''' The base class gets the event first, and anything it handles stops here. Every sender that
    ''' reaches the end is marked handled, including unknown names and senders with an empty tag.
    ''' </summary>
    Public Overrides Sub HandleRibbonButtonEvent(sender As Object, e As RoutedEventArgs)
        Try
            MyBase.HandleRibbonButtonEvent(sender, e)
            If e.Handled Then
                Return
            End If
            If Not IsNothing(sender) AndAlso Not String.IsNullOrEmpty(sender.tag) Then
                If TypeOf sender Is RibbonButtonDranoLor Then 'could have uielement instead but then we do not have .taget property
                    Dim ribBut As RibbonButtonDranoLor = CType(sender, RibbonButtonDranoLor)
                    Select Case ribBut.RibbonButtonType
                        Case ButtonTypeDranolor.BaseDataObjectRow
                            ' When no baseObject is set, a string parameter such as 1042 opens the
                            ' page tagged TabPage=Customer;customerID=1042.
                            If IsNothing(baseObject) AndAlso Not IsNothing(ribBut.CommandParameter) AndAlso TypeOf ribBut.CommandParameter Is String Then
                                e.Handled = OpenRelatedTabPageByTag(GlobalWindow, "TabPage=Customer;customerID=" & ribBut.CommandParameter, Nothing)
                            End If
                        Case ButtonTypeDranolor.BaseDataObjectRowSpecific
                            If Not IsNothing(ribBut.CommandParameter) AndAlso TypeOf ribBut.CommandParameter Is String Then
                                e.Handled = OpenRelatedTabPageByTag(GlobalWindow, "TabPage=Device;deviceID=" & ribBut.CommandParameter, Nothing)
                            End If
                    End Select
                End If
                If e.Handled Then
                    Return
                End If
                ' Names are upper-cased on both sides, so the button names match regardless of
                ' case.
                Dim test As String = sender.Name.ToString.ToUpper
                If test = "rbbtnDevManActimedSync".ToUpper Then
                    ' The whole A3_DEV table is read into a local DataSet with read-committed
                    ' isolation.
                    Dim ds As New DataSet
                    Dim constring = "Provider=Microsoft.ACE.OLEDB.12.0;data source=\\fileserver.example\data\actimed3db.mdb"
                    DBtoDataSet("SELECT * FROM A3_DEV", "A3_DEV", Nothing, constring, ds, True, IsolationLevel.ReadCommitted)
                    If ds.Tables.Count = 0 Then
                    End If
                ElseIf test = "rbbtnDevManDeviceNew".ToUpper Then
                    ' The new device starts in edit mode. It is tied to the customer only when the
                    ' customer view is active and its ID box holds a valid integer.
                    Dim dev As New Device(True)
                    'enable editing
                    dev.BeginEdit(dev)
                    If tabCustomer.IsSelected AndAlso Not String.IsNullOrEmpty(txtFilterCustomerID.Text) AndAlso HelperClasses.StringHelper.isNumericInteger(txtFilterCustomerID.Text) Then
                        Try
                            dev.customerID = Integer.Parse(txtFilterCustomerID.Text)
                        Catch ex As Exception
                        End Try
                    End If
                    openObjectTabPage(dev, Nothing)
                ElseIf test = "rbbtnDevManShowConductedChecks".ToUpper Then
                    ' The tabs are compared by Tag. The grid whose selected row opens depends on
                    ' the active view, and any other view does nothing.
                    Select Case tabCtrlDashboard.SelectedItem.Tag
                        Case tabDashboard.Tag
                            openDataGridSelectedRow(dgUsersChecksPending)
                        Case tabCustomer.Tag
                            openDataGridSelectedRow(dgCustomerChecksConducted)
                        Case tabDevices.Tag
                            openDataGridSelectedRow(dgDeviceChecksConducted)
                    End Select

                ElseIf test = "rbbtnDevManShowRepairs".ToUpper Then
                    Select Case tabCtrlDashboard.SelectedItem.Tag
                        Case tabDashboard.Tag
                            openDataGridSelectedRow(dgUsersRepairsPending)
                        Case tabCustomer.Tag
                            openDataGridSelectedRow(dgCustomerRepairs)
                        Case tabDevices.Tag
                            ' In the device view, the repairs button opens the selected conducted
                            ' repair, not a pending one.
                            openDataGridSelectedRow(dgDeviceRepairsConducted)
                    End Select
                ElseIf test = "rbbtnDeviceDashboardOverview".ToUpper Then
                    selectItem(tabDashboard)
                ElseIf test = "rbbtnDeviceDashboardCustomer".ToUpper Then
                    selectItem(tabCustomer)
                ElseIf test = "rbbtnDeviceDashboardDevice".ToUpper Then
                    selectItem(tabDevices)
                End If
            End If
            e.Handled = True
        Catch ex As Exception
            ' Access-denied errors are logged separately from other failures; both are caught, so
            ' the ribbon call never throws.
            If TypeOf ex Is UnauthorizedAccessException Then
                logAccessDenied(ex, "Zugriff verweigert: " & ex.Message, True)
            Else
                logError(ex, "Fehler in Gerätedashboard aufgetreten.", True, False)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The list box item is matched by Tag, and selecting it also raises the navigation handler.
    ''' The explicit tab and ribbon updates below still apply when no list box item matches.
    ''' </summary>
    Private Sub selectItem(item As Controls.TabItem)
        For Each lbItem As Controls.ListBoxItem In lboxNavigation.Items
            If lbItem.Tag = item.Tag Then
                lboxNavigation.SelectedItem = lbItem
            End If
        Next
        tabCtrlDashboard.SelectedItem = item
        adaptRibbonRadioButtons()
    End Sub
#End Region

#Region "handles"
    Private Sub btnClearCustomerSearch_Click(sender As Object, e As RoutedEventArgs) Handles btnClearCustomerSearch.Click
        Me.txtFilterCustomerID.Text = ""
        actualizeFilterForCustomer()
    End Sub
    Private Sub btnClearDeviceSearch_Click(sender As Object, e As RoutedEventArgs) Handles btnClearDeviceSearch.Click
        Me.txtFilterDeviceID.Text = ""
        actualizeFilterForDevices()
    End Sub
    ''' <summary>
    ''' The customer filter runs only for empty text or a numeric value of at least four characters,
    ''' e.g. "12" does nothing and "1234" runs it.
    ''' </summary>
    Private Sub txtFilterCustomerID_TextChanged(sender As Object, e As Controls.TextChangedEventArgs) Handles txtFilterCustomerID.TextChanged
        If String.IsNullOrEmpty(txtFilterCustomerID.Text) Then
            actualizeFilterForCustomer()
        ElseIf txtFilterCustomerID.Text.Length >= 4 AndAlso HelperClasses.StringHelper.isNumericInteger(txtFilterCustomerID.Text) Then
            actualizeFilterForCustomer()
        End If
    End Sub
    ''' <summary>
    ''' The device filter runs for empty text or any numeric text, starting with one digit.
    ''' </summary>
    Private Sub txtFilterDeviceID_TextChanged(sender As Object, e As Controls.TextChangedEventArgs) Handles txtFilterDeviceID.TextChanged
        If String.IsNullOrEmpty(txtFilterDeviceID.Text) Then
            actualizeFilterForDevices()
        ElseIf txtFilterDeviceID.Text.Length >= 1 AndAlso HelperClasses.StringHelper.isNumericInteger(txtFilterDeviceID.Text) Then
            actualizeFilterForDevices()
        End If
    End Sub
    ''' <summary>
    ''' Ignored until initialization, so preselecting the current user does not trigger a query.
    ''' </summary>
    Private Sub cboxFilterUsers_SelectionChanged(sender As Object, e As Controls.SelectionChangedEventArgs) Handles cboxFilterUsers.SelectionChanged
        If initializedHandlers Then
            actualizeFilterForUsers()
        End If
    End Sub
    Private Sub chkFilterUsers_Checked(sender As Object, e As RoutedEventArgs) Handles chkFilterUsers.Checked, chkFilterUsers.Unchecked
        If initializedHandlers Then
            actualizeFilterForUsers()
        End If
    End Sub

    Private Sub contextMenu_openObject(sender As Object, e As RoutedEventArgs)
        ' The row comes from the data grid that owns the context menu; no row means no action.
        Dim selectBase As BaseClassData = HelperClasses.ContextMenuHelper.getDataGridItemFromContextMenu(sender)
        If Not IsNothing(selectBase) Then
            openObjectTabPage(selectBase, Nothing)
        End If
    End Sub
    Private Sub contextMenu_NewAppointment(sender As Object, e As RoutedEventArgs)
        Dim selectBase As BaseClassData = HelperClasses.ContextMenuHelper.getDataGridItemFromContextMenu(sender)
        If Not IsNothing(selectBase) Then
            ' The new appointment references the chosen row and uses its translated document name
            ' as the subject. It is opened in a tab and not saved here.
            Dim app As New Appointment
            app.referencedObject = selectBase
            app.subject = selectBase.translatedDocumentName
            openObjectTabPage(app, Nothing)
        End If
    End Sub
#End Region

End Class
