' Defines the XML-serializable calendar spec and its action entries, bound to the
' "bb_dorvetec_calendar" namespace. CreateFromXml hands the text and a shared schema set to
' Common.CreateFromXML. When asked, it then runs Validate, which adds checks the XML shape alone
' does not enforce: action IDs are unique across the whole spec, the unit-view filter ID names a
' listed data source, and list columns use supported data types. Each CalendarActionType holds one
' polymorphic Item, chosen by XML element name, and derives its kind, context and post-action
' event from the runtime type of that Item.
Imports System.Collections.Generic
Imports System.Xml.Serialization

''' <remarks/>
<System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_calendar"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_calendar", IsNullable:=False)> _
Public NotInheritable Class CalendarSpec
    Inherits Eltelix.DorveTec.XmlTypes.CatalogBase

    ''' <summary>
    ''' Built once per type from these three schema files and reused by every CreateFromXml call.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = Common.CreateSchemaSet(New String() {"CalendarSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})

    ''' <remarks/>
    Public ResourceFile As ComponentIdentifier

    ''' <remarks/>
    Public CalendarWeekScale As CalendarWeekScale

    ''' <remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public CalendarDataSources() As CalendarDataSource

    ''' <remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=False)> _
    Public Actions() As CalendarActionType

    ''' <remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("ListColumn", IsNullable:=False)> _
    Public ListColumns() As ListColumnType

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
     Public ContextRecordType As String

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValueAttribute(CalendarDefaultView.Month)> _
     Public DefaultView As CalendarDefaultView

    ''' <summary>
    ''' Kept as a raw string with no declared default, so it stays Nothing unless the XML supplies
    ''' it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DefaultDate As String

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(True)> _
    Public EnableMonthView As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(True)> _
    Public EnableWeekView As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(True)> _
    Public EnableDayView As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(False)> _
    Public EnableTimelineView As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(False)> _
    Public EnableYearView As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(True)> _
    Public EnableUnitsView As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(CalendarWeekViewMode.Item7day)> _
    Public WeekViewMode As CalendarWeekViewMode

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(False)> _
    Public ShowFilters As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(True)> _
    Public ShowJumpCalendar As Boolean

    ''' <summary>
    ''' As with the other flags, the serializer omits this attribute when it equals its
    ''' DefaultValue, and the constructor assigns that same value, so a missing attribute reads back
    ''' as False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(False)> _
    Public ShowJumpDate As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(True)> _
    Public ShowNavigationBar As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(True)> _
    Public ShowCalendarFilterCaption As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(True)> _
    Public ShowIncludeCheckbox As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(True)> _
     Public ShowCustomizeStyle As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public FirstHour As String

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public LastHour As String

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="positiveInteger")> _
    Public TimeStep As String

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="positiveInteger")> _
     Public HourSize As String

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public UnitViewSimpleDataListID As System.Guid

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public UnitViewSimpleDataListIDSpecified As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
     Public UnitViewSimpleDataListFilterID As System.Guid

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public UnitViewSimpleDataListFilterIDSpecified As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue("")> _
    Public UnitViewHeader As String

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue("")> _
     Public UnitViewHeaderResourceKey As String

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SummarySectionDataFormID As System.Guid

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public SummarySectionDataFormIDSpecified As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), ComponentModel.DefaultValue(False)> _
    Public EnableExport As Boolean


    ''' <summary>
    ''' Deserializes without any validation.
    ''' </summary>
    Public Shared Function CreateFromXml(ByVal xml As String) As CalendarSpec
        Return CreateFromXml(xml, False)
    End Function

    Public Shared Function CreateFromXml(ByVal xml As String, ByVal validateSpec As Boolean) As CalendarSpec
        ' The same flag is passed to Common.CreateFromXML and also gates the semantic checks
        ' below.
        Dim spec As CalendarSpec = Common.CreateFromXML(Of CalendarSpec)(xml, _schemaSet, validateSpec)
        If validateSpec Then
            ' Runs only after deserialization succeeds, because these checks walk the populated
            ' object graph.
            spec.Validate()
        End If
        Return spec
    End Function

    Public Sub Validate()
        ' One dictionary, used as a set of IDs, is shared by every ValidateActions call, so
        ' uniqueness holds across the whole spec. For example, a top-level action and a
        ' data-source action that both use ID A fail on the second one.
        Dim exceptions As New System.Collections.Generic.Dictionary(Of System.Guid, Object)
        ValidateActions(Actions, exceptions)
        For Each calendarDataSource As CalendarDataSource In CalendarDataSources
            ValidateActions(calendarDataSource.Actions, exceptions)
        Next
        ValidateUnitViewSimpleDataListFilterID()
        ' ValidateListColumns iterates ListColumns directly, so it is only called when there is at
        ' least one column.
        If Not ListColumns Is Nothing AndAlso ListColumns.Length > 0 Then
            ValidateListColumns()
        End If
    End Sub


    ''' <summary>
    ''' Stops at the first offending column. Seven types are rejected as not yet supported, three
    ''' are rejected as invalid, and every other type passes.
    ''' </summary>
    Public Sub ValidateListColumns()
        For Each listColumn As ListColumnType In ListColumns
            Select Case listColumn.DataType
                Case FormFieldDataType.Date, FormFieldDataType.Money, FormFieldDataType.FuzzyDate, FormFieldDataType.MonthDay, _
                     FormFieldDataType.HourMinute, FormFieldDataType.DateWithTimeOffset, FormFieldDataType.Time
                    Throw New System.Exception("Data type: '" & listColumn.DataType.ToString & "' has not been implemented for list columns.")
                Case FormFieldDataType.Guid, FormFieldDataType.XML, FormFieldDataType.Binary
                    Throw New System.Exception("Data type: '" & listColumn.DataType.ToString & "' is an invalid data type for list columns.")
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Recurses into action groups with the same dictionary. A group's own ID is recorded before
    ''' its children, so a child that reuses its group's ID is reported as a duplicate.
    ''' </summary>
    Public Sub ValidateActions(ByVal actions As CalendarActionType(), ByVal actionList As System.Collections.Generic.Dictionary(Of System.Guid, Object))
        If Not actions Is Nothing Then
            For Each action As CalendarActionType In actions
                If actionList.ContainsKey(action.ID) Then
                    Throw (New System.Exception("A duplicate use of the action ID [" & action.ID.ToString & "] detected.  Actions must have unique IDs."))
                Else
                    actionList.Add(action.ID, Nothing)
                    ' Reading ActionItemType throws for an Item of an unrecognised type, so such
                    ' an action also fails validation here.
                    If action.ActionItemType = ActionItemType.ActionGroup Then
                        ' The cast cannot fail, because ActionGroup is returned only when Item is
                        ' a CalendarActionGroup.
                        ValidateActions(CType(action.Item, CalendarActionGroup).Actions, actionList)
                    End If
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Only enforced when the attribute was present, which the XmlSerializer signals through the
    ''' Specified flag. For example, filter ID X with data sources whose DataListIDs are Y and X
    ''' exits at the second source, while Y alone leads to the throw.
    ''' </summary>
    Public Sub ValidateUnitViewSimpleDataListFilterID()
        If Me.UnitViewSimpleDataListFilterIDSpecified = True Then
            For Each calendarDataSrc As CalendarDataSource In Me.CalendarDataSources
                If Me.UnitViewSimpleDataListFilterID = calendarDataSrc.DataListID Then
                    Exit Sub
                End If
            Next
            ' Reached only after no data source matched.
            Throw (New System.Exception("UnitViewSimpleDataListFilterID must match a data list ID listed in the calendar spec."))
        End If
    End Sub

    '''<remarks/>
    Public Sub New()
        MyBase.New()
        ' Every value here mirrors the field's DefaultValue attribute. If the two differ, a round
        ' trip changes the value, because the serializer omits what equals DefaultValue and a
        ' missing attribute keeps the constructor's value.
        Me.DefaultView = CalendarDefaultView.Month
        Me.EnableMonthView = True
        Me.EnableWeekView = True
        Me.EnableDayView = True
        Me.EnableTimelineView = False
        Me.EnableYearView = False
        Me.EnableUnitsView = True
        Me.WeekViewMode = CalendarWeekViewMode.Item7day
        Me.ShowFilters = False
        Me.ShowJumpCalendar = True
        Me.ShowJumpDate = False
        Me.ShowNavigationBar = True
        Me.ShowCalendarFilterCaption = True
        Me.ShowIncludeCheckbox = True
        Me.ShowCustomizeStyle = True
        Me.UnitViewHeader = ""
        Me.UnitViewHeaderResourceKey = ""
        Me.EnableExport = False
    End Sub
End Class

''' <remarks/>
<System.Serializable(), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_calendar"), _
System.Diagnostics.DebuggerStepThrough(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public NotInheritable Class CalendarActionType

    ''' <remarks/>
    <Xml.Serialization.XmlElement("ActionGroup", GetType(CalendarActionGroup)), _
     Xml.Serialization.XmlElement("ShowAddDataForm", GetType(CalendarShowAddDataForm)), _
     Xml.Serialization.XmlElement("ShowPage", GetType(ShowPageActionDescriptor), Namespace:="bb_dorvetec_commontypes"), _
     Xml.Serialization.XmlElement("ExecuteRecordOperation", GetType(ExecuteRecordOperationActionDescriptor), Namespace:="bb_dorvetec_commontypes"), _
     Xml.Serialization.XmlElement("ShowDataForm", GetType(CalendarShowDataForm))> _
     Public Item As Object

    ''' <remarks/>
    <Xml.Serialization.XmlAttributeAttribute()> _
     Public ID As System.Guid

    ''' <remarks/>
    <Xml.Serialization.XmlAttributeAttribute()> _
     Public Caption As String

    ''' <remarks/>
    <Xml.Serialization.XmlAttributeAttribute()> _
     Public ImageKey As String

    ''' <remarks/>
    <Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValue("false")> _
    Public DefaultAction As String

    ''' <remarks/>
    <Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValue("True")> _
    Public Visible As String

    ''' <remarks/>
    <Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValue("True")> _
    Public Enabled As String

    ''' <remarks/>
    <Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValue("False")> _
    Public AppendSeparator As String

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValue("")> _
    Public CaptionResourceKey As String

    ''' <summary>
    ''' The checks run in order and the first match wins. An Item of any other type, including
    ''' Nothing, raises an exception naming its type.
    ''' </summary>
    Public ReadOnly Property ActionItemType() As ActionItemType
        Get
            If TypeOf Item Is ShowPageActionDescriptor Then Return ActionItemType.ShowPage
            If TypeOf Item Is ShowAddDataFormActionDescriptor Then Return ActionItemType.ShowAddDataForm
            If TypeOf Item Is ShowDataFormActionDescriptor Then Return ActionItemType.ShowDataForm
            If TypeOf Item Is ExecuteRecordOperationActionDescriptor Then Return ActionItemType.ExecuteRecordOperation
            If TypeOf Item Is CalendarActionGroup Then Return ActionItemType.ActionGroup
            Throw (New System.Exception("Action type '" & TypeName(Item) & "' has not been implemented"))
        End Get
    End Property

    ''' <remarks/>
    Public ReadOnly Property ActionContext() As ActionContext
        Get
            ' Groups and unrecognised items have no context and yield Nothing.
            If TypeOf Item Is ShowPageActionDescriptor Then
                Return CType(Item, ShowPageActionDescriptor).ActionContext
            ElseIf TypeOf Item Is ShowAddDataFormActionDescriptor Then
                Return CType(Item, ShowAddDataFormActionDescriptor).ActionContext
            ElseIf TypeOf Item Is ShowDataFormActionDescriptor Then
                Return CType(Item, ShowDataFormActionDescriptor).ActionContext
            ElseIf TypeOf Item Is ExecuteRecordOperationActionDescriptor Then
                Return CType(Item, ExecuteRecordOperationActionDescriptor).ActionContext
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Only the add-form, data-form and record-operation descriptors carry a post-action event.
    ''' ShowPage items and groups yield Nothing.
    ''' </summary>
    Public ReadOnly Property PostActionEvent() As PostActionEvent
        Get
            If TypeOf Item Is ShowAddDataFormActionDescriptor Then
                Return CType(Item, ShowAddDataFormActionDescriptor).PostActionEvent
            ElseIf TypeOf Item Is ShowDataFormActionDescriptor Then
                Return CType(Item, ShowDataFormActionDescriptor).PostActionEvent
            ElseIf TypeOf Item Is ExecuteRecordOperationActionDescriptor Then
                Return CType(Item, ExecuteRecordOperationActionDescriptor).PostActionEvent
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public ReadOnly Property PostActionEventType() As PostActionEvent.PostActionEventType
        Get
            ' Read once into a local so the property getter runs a single time.
            Dim tmp = PostActionEvent
            If tmp Is Nothing Then
                ' Maps a missing event to None, so callers need no null check.
                Return PostActionEvent.PostActionEventType.None
            Else
                Return tmp.EventType
            End If
        End Get
    End Property

    '''<remarks/>
    Public Sub New()
        MyBase.New()
        ' These strings match the DefaultValue strings exactly, including case, so untouched
        ' values are omitted on serialization.
        Me.DefaultAction = "false"
        Me.Visible = "True"
        Me.Enabled = "True"
        Me.AppendSeparator = "False"
        Me.CaptionResourceKey = ""

    End Sub
End Class
