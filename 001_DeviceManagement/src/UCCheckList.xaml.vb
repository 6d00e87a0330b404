' Builds a WPF checklist editor. For every check field position of the bound CheckList it creates
' a bordered row with a description, a typed input control bound two-way to a CheckListResult, a
' unit label and a three-state acceptance box. Changing checkListObj or checksConductedID rebuilds
' all rows through Fill_Checklist, which loads the stored results of a conducted check or creates
' empty ones. Backgrounds report validity: validateFieldAtStart colours each row once while it is
' built, validateField recolours it on LostFocus, and manualValidationChecked recolours it when
' the acceptance box changes. Numeric text boxes are filtered per keystroke, and a timer clears
' status messages on the UI thread.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Controls.Primitives
Imports System.Windows.Data
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Globalization
Imports System.Windows.Media.Animation
Imports System
Imports System.Timers
Imports RBControl

Public Class UCCheckList
    Private newCheckList As Boolean = False
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread pool thread, which is why tmeFadeOut_Tick
    ''' goes through the Dispatcher before it touches statusBar.
    ''' </summary>
    Private WithEvents tmeFadeOut As New System.Timers.Timer
    ''' <summary>
    ''' Only used as the initial BorderBrush of each row border, and Fill_Checklist replaces it with
    ''' black before the border is added.
    ''' </summary>
    Private bbColor As Brush
    ''' <summary>
    ''' Shared by all instances. Entries without the Prop suffix colour the row DockPanel, and the
    ''' Prop entries colour the input control inside it. The accepted entry is used for both.
    ''' </summary>
    Private Shared CheckStateBrushes As New Dictionary(Of stateEnum, Brush) From {
            {stateEnum.accepted, GlobalBrushes.Dranolor.LightestBlue},
            {stateEnum.checked, GlobalBrushes.Dranolor.LightGray},
            {stateEnum.checkedProp, GlobalBrushes.Dranolor.LightestGreen},
            {stateEnum.notChecked, GlobalBrushes.Dranolor.DataState.LightGray},
            {stateEnum.notCheckedProp, GlobalBrushes.Dranolor.Orange},
            {stateEnum.validField, GlobalBrushes.Dranolor.LightGreen},
            {stateEnum.validFieldProp, GlobalBrushes.Dranolor.Green},
            {stateEnum.invalidField, GlobalBrushes.Dranolor.LightOrange},
            {stateEnum.invalidFieldProp, GlobalBrushes.Dranolor.DataState.LightRed}
        }

    ''' <summary>
    ''' Any new value calls onCheckListPropertyChanged and so rebuilds every row. The default is one
    ''' CheckList created once for this registration, so every control that never gets its own list
    ''' reads that same object.
    ''' </summary>
    Public Shared ReadOnly checkListObjProperty As DependencyProperty =
            DependencyProperty.Register("checkListObj", GetType(CheckList), GetType(UCCheckList),
                                      New FrameworkPropertyMetadata(New CheckList(),
                                      FrameworkPropertyMetadataOptions.BindsTwoWayByDefault,
                    New PropertyChangedCallback(AddressOf onCheckListPropertyChanged)))
    ''' <summary>
    ''' Nullable so that Nothing can mean no conducted check. Fill_Checklist then creates blank
    ''' results instead of loading stored ones.
    ''' </summary>
    Public Shared ReadOnly checksConductedIDProperty As DependencyProperty =
           DependencyProperty.Register("checksConductedID", GetType(Integer?), GetType(UCCheckList),
                                     New FrameworkPropertyMetadata(Nothing,
                                     FrameworkPropertyMetadataOptions.BindsTwoWayByDefault,
                   New PropertyChangedCallback(AddressOf onchecksConductedIDPropertyChanged)))
    ''' <summary>
    ''' Has no change callback. Setting it through the binding does not touch existing rows, so
    ''' callers must go through onOverviewEditModeChanged to enable or disable them.
    ''' </summary>
    Public Shared ReadOnly OverviewEditModeProperty As DependencyProperty =
           DependencyProperty.Register("overviewEditMode", GetType(Boolean), GetType(UCCheckList),
                                     New FrameworkPropertyMetadata(False,
                                     FrameworkPropertyMetadataOptions.BindsTwoWayByDefault))
    ''' <summary>
    ''' Stores the mode and enables or disables every row border. Disabling a border also disables
    ''' the input and acceptance controls inside it, which makes the list read-only.
    ''' </summary>
    Public Sub onOverviewEditModeChanged(editMode As Boolean)
        overviewEditMode = editMode

        For Each e As UIElement In spCheckPoints.Children
            e.IsEnabled = overviewEditMode
        Next


    End Sub
    Public Property overviewEditMode() As Boolean
        Get

            Return CType(GetValue(OverviewEditModeProperty), Boolean)
        End Get
        Set(ByVal value As Boolean)
            SetValue(OverviewEditModeProperty, value)
        End Set
    End Property

    Public Property checkListObj() As CheckList
        Get
            Return CType(GetValue(checkListObjProperty), CheckList)
        End Get
        Set(ByVal value As CheckList)

            SetValue(checkListObjProperty, value)

        End Set
    End Property
    ''' <summary>
    ''' Ignores any object that is not a UCCheckList and then rebuilds the rows from the new list.
    ''' </summary>
    Private Shared Sub onCheckListPropertyChanged(ByVal d As DependencyObject, ByVal e As DependencyPropertyChangedEventArgs)
        If Not IsNothing(d) Then
            If TypeOf d Is UCCheckList Then
                TryCast(d, UCCheckList).Fill_Checklist()
            End If
        End If
    End Sub
    Public Property checksConductedID() As Integer?
        Get
            Return CType(GetValue(checksConductedIDProperty), Integer?)
        End Get
        Set(ByVal value As Integer?)
            SetValue(checksConductedIDProperty, value)
        End Set
    End Property
    ''' <summary>
    ''' Rebuilding on an ID change lets the same list show the stored results of another conducted
    ''' check.
    ''' </summary>
    Private Shared Sub onchecksConductedIDPropertyChanged(ByVal d As DependencyObject, ByVal e As DependencyPropertyChangedEventArgs)
        If Not IsNothing(d) Then
            If TypeOf d Is UCCheckList Then
                TryCast(d, UCCheckList).Fill_Checklist()

            End If
        End If
    End Sub

    ''' <summary>
    ''' When the control is created this way, for example from XAML, rows are built later, once a
    ''' binding sets checkListObj or checksConductedID and the change callbacks run Fill_Checklist.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer.
        InitializeComponent()

        Try
            InitializeComponent()
            If Not IsNothing(checkListObj) Then
                checkListObj = checkListObj
                Fill_Checklist()


            End If

        Catch ex As Exception
            ' Errors are logged and not rethrown, so the control still appears, possibly without
            ' rows.
            LogManager.logError(ex, "Fehler beim Erstellen des Checklistenfensters. ", True, False)

        End Try
    End Sub

    ''' <summary>
    ''' Code-side constructor. Rows are built right away from the given list and, when an ID is
    ''' given, from that check's stored results.
    ''' </summary>
    Public Sub New(ByVal checkListObj As CheckList, Optional ByVal checksConductedID As Integer? = Nothing)


        Try

            InitializeComponent()
            If Not IsNothing(checkListObj) Then
                ' Each assignment that changes a value runs the change callback, so with an ID the
                ' rows can be rebuilt up to three times. The last rebuild sees both values.
                Me.checkListObj = checkListObj
                Me.checksConductedID = checksConductedID
                Fill_Checklist()

            End If

        Catch ex As Exception
            LogManager.logError(ex, "Fehler beim Erstellen des Checklistenfensters. ", True, False)

        End Try
    End Sub
    ''' <summary>
    ''' Appends a coloured TextBlock to statusBar and starts the fade timer. Unknown types keep the
    ''' default TextBlock colours.
    ''' </summary>
    Private Sub setStatusMessage(text As String, type As StatusType)
        Dim statusMessage As New TextBlock()
        statusMessage.Text = text

        Select Case type
            Case StatusType.PositiveFeedback
                statusMessage.Background = Brushes.Green
                statusMessage.Foreground = Brushes.White
                ' The Close tag marks a message that the timer tick does not clear by itself.
                statusMessage.Tag = "Close"
                Exit Select
            Case StatusType.ErrorMessage
                statusMessage.Background = Brushes.Red
                statusMessage.Foreground = Brushes.White
                Exit Select
            Case StatusType.Info
                statusMessage.Background = Brushes.GreenYellow
                Exit Select
            Case Else
                Exit Select
        End Select

        statusBar.Items.Add(statusMessage)
        ' Starting an already running timer keeps it running, so several messages share one timer.
        tmeFadeOut.Start()
    End Sub
    Enum StatusType
        PositiveFeedback
        ErrorMessage
        Info
    End Enum
    ''' <summary>
    ''' Keys of CheckStateBrushes. The Prop members belong to the input control and the others to
    ''' its row.
    ''' </summary>
    Private Enum stateEnum
        accepted
        notChecked
        notCheckedProp
        checked
        checkedProp
        validField
        validFieldProp
        invalidField
        invalidFieldProp
    End Enum



    ''' <summary>
    ''' When the first status item is not tagged Close, clears all items and stops the timer.
    ''' Otherwise the timer keeps running and the messages stay.
    ''' </summary>
    Private Sub tmeFadeOut_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmeFadeOut.Elapsed
        Dispatcher.Invoke(New Action(Sub()
                                         If Not statusBar.Items(0).Tag = "Close" Then

                                             statusBar.Items.Clear()
                                             tmeFadeOut.Stop()
                                         End If
                                     End Sub))
    End Sub

    ''' <summary>
    ''' Rebuilds spCheckPoints from scratch. It first clears the rows and checkListResultList, then
    ''' makes one row per check field position, then reapplies the edit mode. Exceptions are logged
    ''' and end the rebuild, leaving only the rows built so far.
    ''' </summary>
    Public Sub Fill_Checklist()

        Try
            spCheckPoints.Children.Clear()
            If Not IsNothing(checkListObj) Then
                ' Cleared before anything else, so a rebuild never leaves results from an earlier
                ' list or ID in the collection.
                checkListObj.checkListResultList.Clear()
            End If

            ' With no list or no positions, the panel stays empty and the result list stays
            ' cleared.
            If IsNothing(checkListObj) OrElse checkListObj.checkFieldPositions.Count = 0 Then

                Exit Sub
            End If

            Dim listCheckListResult As New List(Of CheckListResult)
            ' Stored results are loaded only when an ID is set. Otherwise the empty list falls
            ' through to the branch that creates a fresh result per field.
            If Not IsNothing(checksConductedID) AndAlso checksConductedID IsNot Nothing Then
                listCheckListResult = checkListObj.getChecklistResultListByChecksConductedID(checksConductedID)
                If IsNothing(listCheckListResult) Then
                End If
            End If


            For Each checkField In checkListObj.checkFieldPositions
                Dim checkListResultTemp As CheckListResult

                ' New check: each field gets a blank result carrying its checkFieldID, and that
                ' result is added to checkListObj.checkListResultList so the entered values end up
                ' in the list.
                If IsNothing(listCheckListResult) OrElse listCheckListResult.Count = 0 Then

                    checkListResultTemp = New CheckListResult
                    checkListResultTemp.checkFieldID = checkField.checkFieldID
                    checkListObj.checkListResultList.Add(checkListResultTemp)
                Else
                    ' Stored results are matched to fields by checkFieldID. A field with no stored
                    ' match gets a blank result that is not added to checkListResultList.
                    checkListResultTemp = listCheckListResult.Find(Function(x) x.checkFieldID = checkField.checkFieldID)
                    If IsNothing(checkListResultTemp) Then
                        checkListResultTemp = New CheckListResult
                    End If

                End If

                'Control which holds the information to Fill
                Dim checkFieldPartentControl As New DockPanel

                checkFieldPartentControl.HorizontalAlignment = Windows.HorizontalAlignment.Stretch

                ' Each row draws no bottom edge, so neighbouring borders share one line. Later
                ' steps give the last row its bottom edge.
                Dim checkPointBorder As New Border With {
                    .BorderBrush = bbColor,
                    .BorderThickness = New Thickness(1, 1, 1, 0),
                    .HorizontalAlignment = Windows.HorizontalAlignment.Stretch
                }
                Dim tbInfo As New TextBlock With {
                    .TextTrimming = TextTrimming.CharacterEllipsis,
                    .HorizontalAlignment = Windows.HorizontalAlignment.Left
                }

                ' Only stored results have an ID, so a row shows a prefix such as "(ID: 17) "
                ' before the field description only when a loaded result matches.
                If Not IsNothing(checkListResultTemp.checkListResultID) Then
                    tbInfo.Inlines.Add("(ID: " & checkListResultTemp.checkListResultID & ") ")
                End If

                tbInfo.Inlines.Add(checkField.fieldDescription)
                checkFieldPartentControl.Children.Add(tbInfo)
                DockPanel.SetDock(tbInfo, Dock.Top)
                Dim uiControl As New Control()
                Dim bindingProperty As String = ""

                ' Chooses the input control from the data type name. Each case binds the matching
                ' CheckListResult property and records its name in bindingProperty for
                ' validateFieldAtStart. An unknown name leaves a bare Control with no binding and
                ' an empty property name, so that row is coloured invalid unless it is accepted.
                Select Case checkField.checkFieldType.dataType.value
                    Case "String"
                        uiControl = New TextBox

                        ' PropertyChanged updates the result on every keystroke instead of when
                        ' focus is lost.
                        Dim tempBinding As New Binding("stringValue") With {.FallbackValue = ""}


                        tempBinding.UpdateSourceTrigger = UpdateSourceTrigger.PropertyChanged
                        tempBinding.Mode = BindingMode.TwoWay
                        uiControl.SetBinding(TextBox.TextProperty, tempBinding)
                        uiControl.MinWidth = 400
                        ' The CheckFieldType in Tag supplies minValue and maxValue to both
                        ' validation methods.
                        uiControl.Tag = checkField.checkFieldType
                        bindingProperty = "stringValue"
                    Case "Int32"
                        uiControl = New TextBox
                        Dim tempBinding As New Binding("intValue") With {.FallbackValue = "0"}

                        tempBinding.UpdateSourceTrigger = UpdateSourceTrigger.PropertyChanged
                        tempBinding.Mode = BindingMode.TwoWay
                        uiControl.SetBinding(TextBox.TextProperty, tempBinding)
                        uiControl.MinWidth = 400
                        uiControl.Tag = checkField.checkFieldType
                        bindingProperty = "intValue"
                        ' Integer boxes accept digits only. prevTextInputInteger also rejects the
                        ' sign and the separators, and skipWhitespace blocks the space key.
                        AddHandler uiControl.PreviewTextInput, AddressOf prevTextInputInteger
                        AddHandler uiControl.PreviewKeyDown, AddressOf skipWhitespace
                    Case "Float"
                        uiControl = New TextBox
                        Dim tempBinding As New Binding("floatValue") With {.FallbackValue = "0"}

                        tempBinding.Mode = BindingMode.TwoWay
                        tempBinding.UpdateSourceTrigger = UpdateSourceTrigger.PropertyChanged
                        uiControl.SetBinding(TextBox.TextProperty, tempBinding)
                        uiControl.MinWidth = 150
                        uiControl.MaxWidth = 300
                        uiControl.Tag = checkField.checkFieldType
                        bindingProperty = "floatValue"
                        ' Decimal boxes also accept one decimal separator and a leading minus
                        ' sign. The checks are in prevTextInputDecimal.
                        AddHandler uiControl.PreviewTextInput, AddressOf prevTextInputDecimal
                        AddHandler uiControl.PreviewKeyDown, AddressOf skipWhitespace
                    Case "DateTime"
                        uiControl = New DatePicker
                        Dim tempBinding As New Binding("dateValue")

                        tempBinding.UpdateSourceTrigger = UpdateSourceTrigger.PropertyChanged
                        ' Used only when the binding cannot resolve, so an unresolved date field
                        ' shows the current date.
                        tempBinding.FallbackValue = DateTime.Now
                        tempBinding.Mode = BindingMode.TwoWay
                        uiControl.SetBinding(DatePicker.SelectedDateProperty, tempBinding)
                        uiControl.MinWidth = 400
                        uiControl.Tag = checkField.checkFieldType
                        bindingProperty = "dateValue"
                    Case "Boolean"
                        ' For Boolean fields the value control is also a CheckBox.
                        ' manualValidationChecked tells it apart from the acceptance box by
                        ' reference, not by type.
                        uiControl = New CheckBox
                        Dim tempBinding As New Binding("booleanValue")
                        tempBinding.Mode = BindingMode.TwoWay
                        tempBinding.UpdateSourceTrigger = UpdateSourceTrigger.PropertyChanged
                        tempBinding.FallbackValue = False
                        uiControl.SetBinding(ToggleButton.IsCheckedProperty, tempBinding)
                        uiControl.MinWidth = 150
                        uiControl.MaxWidth = 300
                        uiControl.Tag = checkField.checkFieldType
                        bindingProperty = "booleanValue"

                End Select
                ' Every value control is revalidated on LostFocus. DataContext is the row's result
                ' object, which validateField reads to get acceptedByUser.
                AddHandler uiControl.LostFocus, AddressOf validateField
                uiControl.DataContext = checkListResultTemp
                uiControl.HorizontalAlignment = Windows.HorizontalAlignment.Left
                uiControl.Height = 28

                ' The control must be in the DockPanel before validateFieldAtStart runs, because
                ' that method casts sender.Parent to DockPanel.
                checkFieldPartentControl.Children.Add(uiControl)
                DockPanel.SetDock(uiControl, Dock.Left)

                'ValidationLogic
                validateFieldAtStart(uiControl, checkListResultTemp, bindingProperty)
                Dim unit = New TextBlock
                unit.HorizontalAlignment = Windows.HorizontalAlignment.Left

                unit.Inlines.Add(checkField.checkFieldType.unit.value)

                unit.ToolTip = checkField.checkFieldType.unit.description
                checkFieldPartentControl.Children.Add(unit)
                DockPanel.SetDock(unit, Dock.Left)

                ' Three-state box bound to acceptedByUser: checked, unchecked, or indeterminate
                ' for Nothing. All three transitions go to manualValidationChecked.
                Dim switchValidationCheckBox = New CheckBox
                switchValidationCheckBox.HorizontalAlignment = Windows.HorizontalAlignment.Right
                switchValidationCheckBox.Content = "Gültig?"
                switchValidationCheckBox.IsThreeState = True

                AddHandler switchValidationCheckBox.Checked, AddressOf manualValidationChecked
                AddHandler switchValidationCheckBox.Unchecked, AddressOf manualValidationChecked
                AddHandler switchValidationCheckBox.Indeterminate, AddressOf manualValidationChecked


                ' Added to the DockPanel before the binding and DataContext are set. A state
                ' change caused by the binding can run manualValidationChecked right away, and
                ' that method needs sender.Parent.
                checkFieldPartentControl.Children.Add(switchValidationCheckBox)
                DockPanel.SetDock(switchValidationCheckBox, Dock.Right)

                Dim acceptedBinding = New Binding("acceptedByUser")
                acceptedBinding.Mode = BindingMode.TwoWay
                acceptedBinding.UpdateSourceTrigger = UpdateSourceTrigger.PropertyChanged

                acceptedBinding.FallbackValue = Nothing
                switchValidationCheckBox.SetBinding(ToggleButton.IsCheckedProperty, acceptedBinding)
                switchValidationCheckBox.DataContext = checkListResultTemp
                checkPointBorder.BorderBrush = Brushes.Black
                checkPointBorder.Child = checkFieldPartentControl
                spCheckPoints.Children.Add(checkPointBorder)

                ' Striping: the first border is always WhiteSmoke, and each later border takes the
                ' opposite of the one before it. For three fields this gives WhiteSmoke, White,
                ' WhiteSmoke.
                Dim previousBorder As Border = spCheckPoints.Children.Item(0)
                previousBorder.Background = Brushes.WhiteSmoke
                If spCheckPoints.Children.IndexOf(checkPointBorder) <> 0 Then
                    Dim actBorder As Border = spCheckPoints.Children.Item(spCheckPoints.Children.IndexOf(checkPointBorder) - 1)
                    If Not IsNothing(actBorder.Background) AndAlso actBorder.Background.ToString = Brushes.WhiteSmoke.ToString Then
                        checkPointBorder.Background = Brushes.White

                    Else
                        checkPointBorder.Background = Brushes.WhiteSmoke
                    End If

                End If

                ' Only the newest border gets a bottom edge. With one row it has all four edges.
                ' Otherwise the first row and the second-to-last row drop the bottom edge they may
                ' have had as the last row.
                Dim lastBorder As Border = spCheckPoints.Children.Item(spCheckPoints.Children.Count - 1)

                If spCheckPoints.Children.Count < 2 Then
                    previousBorder.BorderThickness = New Thickness(1, 1, 1, 1)
                Else
                    previousBorder.BorderThickness = New Thickness(1, 1, 1, 0)
                    lastBorder.BorderThickness = New Thickness(1, 1, 1, 1)
                    CType(spCheckPoints.Children.Item(spCheckPoints.Children.Count - 2), Border).BorderThickness = New Thickness(1, 1, 1, 0)
                End If

            Next

            ' Rows are created enabled, so the current edit mode is applied once they all exist.
            onOverviewEditModeChanged(overviewEditMode)
        Catch ex As Exception
            LogManager.logError(ex, "Failed to fill checklist", True, False)
        End Try

    End Sub

    ''' <summary>
    ''' Handles the acceptance box. It finds the row's value control, which is the last TextBox,
    ''' DatePicker or other CheckBox among the siblings, and colours the row and that control from
    ''' the box state. Row striping is overwritten here.
    ''' </summary>
    Private Sub manualValidationChecked(sender As CheckBox, e As RoutedEventArgs)
        Dim parent = CType(sender.Parent, DockPanel)
        Dim uiControlORDatePickerORCheckBox As New Control

        For Each containingControl As Object In parent.Children

            If (TypeOf containingControl Is CheckBox AndAlso Not containingControl.Equals(sender)) Or TypeOf containingControl Is TextBox Or TypeOf containingControl Is DatePicker Then

                uiControlORDatePickerORCheckBox = containingControl
            End If

        Next

        ' IsChecked is a nullable Boolean. True chooses the checked colours and False the
        ' not-checked colours, and Nothing (indeterminate) matches neither condition and falls to
        ' the Else branch.
        If sender.IsChecked Then
            parent.Background = CheckStateBrushes(stateEnum.checked)

            uiControlORDatePickerORCheckBox.Background = CheckStateBrushes(stateEnum.checkedProp)
        ElseIf Not sender.IsChecked Then
            parent.Background = CheckStateBrushes(stateEnum.notChecked)

            uiControlORDatePickerORCheckBox.Background = CheckStateBrushes(stateEnum.notCheckedProp)
        Else
            ' Moving focus to the value control and back makes the value control lose focus. Its
            ' LostFocus handler, validateField, then recolours the row from the value alone.
            uiControlORDatePickerORCheckBox.Focus()
            sender.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Recolours a row when its value control loses focus. First it decides whether the current
    ''' value lies within the CheckFieldType range, then acceptance by the user takes precedence
    ''' over that result.
    ''' </summary>
    Private Sub validateField(sender As Control, e As RoutedEventArgs)
        Dim parent = CType(sender.Parent, DockPanel)
        Dim checkFieldType As CheckFieldType = sender.Tag
        Dim valueCorrect As Boolean = False
        If TypeOf (sender) Is TextBox Then
            Dim textBox As TextBox = sender

            ' Text must be numeric and within the inclusive range. With minValue 0 and maxValue
            ' 10, "7" is valid, while "12" or empty text is invalid.
            If Not IsNothing(textBox.Text) AndAlso IsNumeric(textBox.Text) AndAlso (Double.Parse(textBox.Text) >= checkFieldType.minValue And Double.Parse(textBox.Text) <= checkFieldType.maxValue) Then
                valueCorrect = True
            Else
                valueCorrect = False
            End If

        ElseIf TypeOf (sender) Is DatePicker Then
            Dim datePickerControl As DatePicker = sender

            ' A date is valid when it is not before minValue and not after maxValue. Both limits
            ' are parsed with Date.Parse from the CheckFieldType values.
            If Not IsNothing(datePickerControl.Text) AndAlso IsDate(datePickerControl.SelectedDate) AndAlso (Not Date.Parse(datePickerControl.SelectedDate) < Date.Parse(checkFieldType.minValue) And Date.Parse(datePickerControl.SelectedDate) <= Date.Parse(checkFieldType.maxValue)) Then
                valueCorrect = True
            Else
                valueCorrect = False
            End If

        ElseIf TypeOf (sender) Is CheckBox Then
            Dim switchValidation As CheckBox = sender
            ' For Boolean fields minValue holds the expected state: any non-zero value expects the
            ' box checked, and zero expects it unchecked.
            Dim selected As Boolean = checkFieldType.minValue <> 0

            If switchValidation.IsChecked = selected Then
                valueCorrect = True
            Else
                valueCorrect = False
            End If

        End If
        ' acceptedByUser is read by name from the DataContext through a late-bound call. When it
        ' is True the row takes the accepted colour whatever the value is.
        If Not IsNothing(sender.DataContext.getItemValue("acceptedByUser")) AndAlso CBool(sender.DataContext.getItemValue("acceptedByUser")) Then
            parent.Background = CheckStateBrushes(stateEnum.accepted)
            sender.Background = CheckStateBrushes(stateEnum.accepted)
        ElseIf valueCorrect Then
            parent.Background = CheckStateBrushes(stateEnum.validField)
            sender.Background = CheckStateBrushes(stateEnum.validFieldProp)
        Else
            parent.Background = CheckStateBrushes(stateEnum.invalidField)
            sender.Background = CheckStateBrushes(stateEnum.invalidFieldProp)
        End If

    End Sub
    ''' <summary>
    ''' Gives a row its initial colouring during Fill_Checklist. It uses the same rules as
    ''' validateField, but reads the value from the result object by the bound property name instead
    ''' of from the control. Any exception, such as an unparseable limit, is swallowed and leaves
    ''' the row's colours unchanged.
    ''' </summary>
    Private Sub validateFieldAtStart(sender As Control, contextObject As CheckListResult, columnValue As String)

        Try

            Dim parent = CType(sender.Parent, DockPanel)
            Dim checkFieldType As CheckFieldType = sender.Tag
            Dim valueCorrect As Boolean = False

            If TypeOf (sender) Is TextBox Then


                ' AndAlso stops before Double.Parse when the stored value is missing or not
                ' numeric, so such values count as invalid instead of throwing.
                If Not IsNothing(contextObject.getItemValue(columnValue)) AndAlso (IsNumeric(contextObject.getItemValue(columnValue)) AndAlso Double.Parse(contextObject.getItemValue(columnValue)) >= checkFieldType.minValue AndAlso Double.Parse(contextObject.getItemValue(columnValue)) <= checkFieldType.maxValue) Then
                    valueCorrect = True
                Else
                    valueCorrect = False
                End If
            ElseIf TypeOf (sender) Is DatePicker Then
                If Not IsNothing(contextObject.getItemValue(columnValue)) AndAlso IsDate(contextObject.getItemValue(columnValue)) AndAlso (Date.Parse(contextObject.getItemValue(columnValue)) >= Date.Parse(checkFieldType.minValue) And Date.Parse(contextObject.getItemValue(columnValue)) <= Date.Parse(checkFieldType.maxValue)) Then
                    valueCorrect = True
                Else
                    valueCorrect = False
                End If

            ElseIf TypeOf (sender) Is CheckBox Then

                ' The stored Boolean is compared with the expected state taken from minValue. For
                ' example, minValue 1 and a stored True are valid.
                If Not IsNothing(contextObject.getItemValue(columnValue)) AndAlso contextObject.getItemValue(columnValue) = (checkFieldType.minValue <> 0) Then
                    valueCorrect = True
                Else
                    valueCorrect = False
                End If

            End If
            ' A Nothing acceptedByUser counts as not accepted, so the value check decides the
            ' colour.
            If If(Not IsNothing(contextObject.acceptedByUser), contextObject.acceptedByUser, False) Then
                parent.Background = CheckStateBrushes(stateEnum.accepted)
                sender.Background = CheckStateBrushes(stateEnum.accepted)
            ElseIf valueCorrect Then
                parent.Background = CheckStateBrushes(stateEnum.validField)
                sender.Background = CheckStateBrushes(stateEnum.validFieldProp)
            Else
                parent.Background = CheckStateBrushes(stateEnum.invalidField)
                sender.Background = CheckStateBrushes(stateEnum.invalidFieldProp)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Integer filter: a text chunk passes only when every character is a digit. Single sign or
    ''' separator characters pass areAllValidNumericChars, so they are rejected separately here.
    ''' </summary>
    Private Sub prevTextInputInteger(sender As Object, e As TextCompositionEventArgs)
        e.Handled = Not areAllValidNumericChars(e.Text)
        If (TypeOf (sender) Is TextBox) Then
            ' Ignore the negative sign and the decimal and group separators.
            If isFormatInfo(e.Text) Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Decimal filter: digits and the current culture's sign and separator characters pass
    ''' areAllValidNumericChars. The checks below then limit the separators and the minus sign.
    ''' </summary>
    Private Sub prevTextInputDecimal(sender As Object, e As TextCompositionEventArgs)
        e.Handled = Not areAllValidNumericChars(e.Text)
        If (TypeOf (sender) Is TextBox) Then
            ' Ignore a second decimal separator and a minus sign that is not the first character.
            If (e.Text = "," Or e.Text = ".") AndAlso (sender.Text.ToString.Contains(",") Or sender.Text.ToString.Contains(".")) Then
                e.Handled = True
            End If
            ' A minus sign is allowed only once and only at caret position 0. Typing "-" after "5"
            ' is rejected.
            If e.Text = "-" AndAlso (sender.Text.ToString.Contains("-") Or sender.CaretIndex > 0) Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Blocks the space key in the numeric boxes before it reaches the TextBox, alongside the
    ''' PreviewTextInput filters.
    ''' </summary>
    Private Sub skipWhitespace(sender As Object, e As KeyEventArgs)
        If e.Key = Key.Space Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' True only when the whole string equals the current culture's negative sign, decimal
    ''' separator or group separator.
    ''' </summary>
    Private Function isFormatInfo(str As String) As Boolean
        If str = NumberFormatInfo.CurrentInfo.NegativeSign Or str = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator Or str = NumberFormatInfo.CurrentInfo.NumberGroupSeparator Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns True for a single culture sign or separator character. Otherwise every character
    ''' must be a digit. An empty string also returns True.
    ''' </summary>
    Private Function areAllValidNumericChars(str As String) As Boolean
        Dim returnValue As Boolean = True

        If isFormatInfo(str) Then Return returnValue

        ' Check for numeric characters 
        For i As Integer = 0 To str.Length - 1
            Dim ch As Char = str.Chars(i)
            returnValue = returnValue And Char.IsDigit(ch)
        Next


        Return returnValue
    End Function


End Class
