' Models a calendar screen's settings as a tree of objects that XmlSerializer reads from and
' writes to XML: CalendarSpec sits at the top and holds the week scale, the data sources, the
' actions, the view switches and the hour layout. Each property setter stores into its backing
' field and then raises PropertyChanged with the property's name, so a bound editor sees every
' assignment. The serialization attributes decide whether a member becomes a child element or an
' XML attribute, fix element order, and drop values equal to their declared default. Optional
' value-typed attributes are paired with a Specified flag that callers must set before the value
' is written.
Imports System.ComponentModel
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Partial Public Class CalendarSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Defines a calendar screen that is read from and written to XML in the bb_dorvetec_calendar
    ''' namespace. Element and attribute names come from the property names unless an attribute
    ''' gives one, so renaming a property changes the format exchanged with the service.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    ''' <summary>
    ''' Serialized as a child element whose single Item holds one of two alternative forms (see
    ''' CalendarWeekScale); Nothing leaves the element out.
    ''' </summary>
    Private calendarWeekScaleField As CalendarWeekScale
    
    ''' <summary>
    ''' Nothing and an empty array both round-trip differently: Nothing omits the wrapper element,
    ''' while an empty array writes an empty wrapper and reads back as an empty array.
    ''' </summary>
    Private calendarDataSourcesField() As CalendarDataSource
    
    Private actionsField() As CalendarActionType
    
    Private contextRecordTypeField As String
    
    ''' <summary>
    ''' The initializer must stay equal to the DefaultValue on DefaultView; a missing attribute on
    ''' read leaves this value, and writing this value emits nothing, so the two together make Month
    ''' the implied value.
    ''' </summary>
    Private defaultViewField As CalendarDefaultView = CalendarDefaultView.Month
    
    Private defaultDateField As String
    
    ''' <summary>
    ''' Each Boolean initializer in this block matches the DefaultValue on its property; changing
    ''' one without the other makes a round trip silently flip the flag when the attribute is
    ''' absent.
    ''' </summary>
    Private enableMonthViewField As Boolean = True
    
    Private enableWeekViewField As Boolean = True
    
    Private enableDayViewField As Boolean = True
    
    ''' <summary>
    ''' Off unless the XML carries EnableTimelineView="true"; the same holds for the year view and
    ''' export flags below.
    ''' </summary>
    Private enableTimelineViewField As Boolean = False
    
    Private enableYearViewField As Boolean = False
    
    Private enableUnitsViewField As Boolean = True
    
    ''' <summary>
    ''' Seven-day mode is the implied value; it matches the DefaultValue on WeekViewMode, so it is
    ''' never written out.
    ''' </summary>
    Private weekViewModeField As CalendarWeekViewMode = CalendarWeekViewMode.Item7day
    
    Private showFiltersField As Boolean = False
    
    Private showJumpCalendarField As Boolean = True
    
    Private showJumpDateField As Boolean = False
    
    Private showNavigationBarField As Boolean = True
    
    Private showCalendarFilterCaptionField As Boolean = True
    
    Private showIncludeCheckboxField As Boolean = True
    
    Private showCustomizeStyleField As Boolean = True
    
    ''' <summary>
    ''' Hour and size settings are kept as text, not numbers; Nothing means the attribute is not
    ''' written, and nothing in this class parses or range-checks them.
    ''' </summary>
    Private firstHourField As String
    
    Private lastHourField As String
    
    Private timeStepField As String
    
    Private hourSizeField As String
    
    ''' <summary>
    ''' A Guid cannot be Nothing, so the paired Specified field below is what marks it as present;
    ''' without it the serializer cannot tell an unset ID from a set one.
    ''' </summary>
    Private unitViewSimpleDataListIDField As System.Guid
    
    Private unitViewSimpleDataListIDFieldSpecified As Boolean
    
    Private unitViewSimpleDataListFilterIDField As System.Guid
    
    Private unitViewSimpleDataListFilterIDFieldSpecified As Boolean
    
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, matching DefaultValue(""), so an unset header
    ''' and an empty header both produce no attribute.
    ''' </summary>
    Private unitViewHeaderField As String = ""
    
    Private unitViewHeaderResourceKeyField As String = ""
    
    ''' <summary>
    ''' Uses the same value-plus-Specified pairing as the unit view list IDs.
    ''' </summary>
    Private summarySectionDataFormIDField As System.Guid
    
    Private summarySectionDataFormIDFieldSpecified As Boolean
    
    ''' <summary>
    ''' Off by default; it is written only when True, as EnableExport="true".
    ''' </summary>
    Private enableExportField As Boolean = False
    
    ''' <summary>
    ''' Order numbers fix the child element sequence as ResourceFile, CalendarWeekScale,
    ''' CalendarDataSources, Actions; once Order is given on one element member, the serializer
    ''' expects it on every element member of the type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            ' Raised through the inherited RaisePropertyChanged on every assignment, even when the
            ' new value equals the old one.
            Me.RaisePropertyChanged("ResourceFile")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CalendarWeekScale() As CalendarWeekScale
        Get
            Return Me.calendarWeekScaleField
        End Get
        Set
            Me.calendarWeekScaleField = value
            Me.RaisePropertyChanged("CalendarWeekScale")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as a CalendarDataSources wrapper with one child per entry named after the item type;
    ''' IsNullable False means Nothing entries in the array are not written as nil elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
    Public Property CalendarDataSources() As CalendarDataSource()
        Get
            Return Me.calendarDataSourcesField
        End Get
        Set
            Me.calendarDataSourcesField = value
            Me.RaisePropertyChanged("CalendarDataSources")
        End Set
    End Property
    
    ''' <summary>
    ''' Items are named Action inside an Actions wrapper, so the element names differ from the .NET
    ''' type name CalendarActionType.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=3)>  _
    Public Property Actions() As CalendarActionType()
        Get
            Return Me.actionsField
        End Get
        Set
            Me.actionsField = value
            Me.RaisePropertyChanged("Actions")
        End Set
    End Property
    
    ''' <summary>
    ''' A String attribute: Nothing omits it, and an empty string writes ContextRecordType="".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ContextRecordType() As String
        Get
            Return Me.contextRecordTypeField
        End Get
        Set
            Me.contextRecordTypeField = value
            Me.RaisePropertyChanged("ContextRecordType")
        End Set
    End Property
    
    ''' <summary>
    ''' With DefaultValue Month, the serializer skips the attribute when the value is Month; any
    ''' other member is written by its enum name.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CalendarDefaultView.Month)>  _
    Public Property DefaultView() As CalendarDefaultView
        Get
            Return Me.defaultViewField
        End Get
        Set
            Me.defaultViewField = value
            Me.RaisePropertyChanged("DefaultView")
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as free text; no date parsing or validation happens in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultDate() As String
        Get
            Return Me.defaultDateField
        End Get
        Set
            Me.defaultDateField = value
            Me.RaisePropertyChanged("DefaultDate")
        End Set
    End Property
    
    ''' <summary>
    ''' Example: True writes no attribute, False writes EnableMonthView="false"; reading XML without
    ''' the attribute keeps the True initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property EnableMonthView() As Boolean
        Get
            Return Me.enableMonthViewField
        End Get
        Set
            Me.enableMonthViewField = value
            Me.RaisePropertyChanged("EnableMonthView")
        End Set
    End Property
    
    ''' <summary>
    ''' Same default handling as EnableMonthView: only False is written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property EnableWeekView() As Boolean
        Get
            Return Me.enableWeekViewField
        End Get
        Set
            Me.enableWeekViewField = value
            Me.RaisePropertyChanged("EnableWeekView")
        End Set
    End Property
    
    ''' <summary>
    ''' Same default handling as EnableMonthView: only False is written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property EnableDayView() As Boolean
        Get
            Return Me.enableDayViewField
        End Get
        Set
            Me.enableDayViewField = value
            Me.RaisePropertyChanged("EnableDayView")
        End Set
    End Property
    
    ''' <summary>
    ''' Default False: only True appears in the XML, and a missing attribute keeps the False
    ''' initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property EnableTimelineView() As Boolean
        Get
            Return Me.enableTimelineViewField
        End Get
        Set
            Me.enableTimelineViewField = value
            Me.RaisePropertyChanged("EnableTimelineView")
        End Set
    End Property
    
    ''' <summary>
    ''' Default False, handled like EnableTimelineView.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property EnableYearView() As Boolean
        Get
            Return Me.enableYearViewField
        End Get
        Set
            Me.enableYearViewField = value
            Me.RaisePropertyChanged("EnableYearView")
        End Set
    End Property
    
    ''' <summary>
    ''' Default True, handled like EnableMonthView.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property EnableUnitsView() As Boolean
        Get
            Return Me.enableUnitsViewField
        End Get
        Set
            Me.enableUnitsViewField = value
            Me.RaisePropertyChanged("EnableUnitsView")
        End Set
    End Property
    
    ''' <summary>
    ''' Omitted while it equals Item7day; the enum member's XML name, not the .NET name, is what
    ''' appears in the document.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CalendarWeekViewMode.Item7day)>  _
    Public Property WeekViewMode() As CalendarWeekViewMode
        Get
            Return Me.weekViewModeField
        End Get
        Set
            Me.weekViewModeField = value
            Me.RaisePropertyChanged("WeekViewMode")
        End Set
    End Property
    
    ''' <summary>
    ''' Default False: the filter area flag is written only when turned on.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property ShowFilters() As Boolean
        Get
            Return Me.showFiltersField
        End Get
        Set
            Me.showFiltersField = value
            Me.RaisePropertyChanged("ShowFilters")
        End Set
    End Property
    
    ''' <summary>
    ''' Default True, so only ShowJumpCalendar="false" is ever written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property ShowJumpCalendar() As Boolean
        Get
            Return Me.showJumpCalendarField
        End Get
        Set
            Me.showJumpCalendarField = value
            Me.RaisePropertyChanged("ShowJumpCalendar")
        End Set
    End Property
    
    ''' <summary>
    ''' Default False, written only when True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property ShowJumpDate() As Boolean
        Get
            Return Me.showJumpDateField
        End Get
        Set
            Me.showJumpDateField = value
            Me.RaisePropertyChanged("ShowJumpDate")
        End Set
    End Property
    
    ''' <summary>
    ''' Default True; the remaining Show flags below follow the same rule and are written only when
    ''' False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property ShowNavigationBar() As Boolean
        Get
            Return Me.showNavigationBarField
        End Get
        Set
            Me.showNavigationBarField = value
            Me.RaisePropertyChanged("ShowNavigationBar")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property ShowCalendarFilterCaption() As Boolean
        Get
            Return Me.showCalendarFilterCaptionField
        End Get
        Set
            Me.showCalendarFilterCaptionField = value
            Me.RaisePropertyChanged("ShowCalendarFilterCaption")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property ShowIncludeCheckbox() As Boolean
        Get
            Return Me.showIncludeCheckboxField
        End Get
        Set
            Me.showIncludeCheckboxField = value
            Me.RaisePropertyChanged("ShowIncludeCheckbox")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property ShowCustomizeStyle() As Boolean
        Get
            Return Me.showCustomizeStyleField
        End Get
        Set
            Me.showCustomizeStyleField = value
            Me.RaisePropertyChanged("ShowCustomizeStyle")
        End Set
    End Property
    
    ''' <summary>
    ''' DataType integer makes the serializer treat this text as an XML Schema integer rather than a
    ''' plain string; callers still read and write it as a String.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property FirstHour() As String
        Get
            Return Me.firstHourField
        End Get
        Set
            Me.firstHourField = value
            Me.RaisePropertyChanged("FirstHour")
        End Set
    End Property
    
    ''' <summary>
    ''' Same integer handling as FirstHour; no check here ties LastHour to FirstHour.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property LastHour() As String
        Get
            Return Me.lastHourField
        End Get
        Set
            Me.lastHourField = value
            Me.RaisePropertyChanged("LastHour")
        End Set
    End Property
    
    ''' <summary>
    ''' DataType positiveInteger declares the text as a schema positive integer; the property itself
    ''' accepts any string.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="positiveInteger")>  _
    Public Property TimeStep() As String
        Get
            Return Me.timeStepField
        End Get
        Set
            Me.timeStepField = value
            Me.RaisePropertyChanged("TimeStep")
        End Set
    End Property
    
    ''' <summary>
    ''' Same positiveInteger handling as TimeStep.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="positiveInteger")>  _
    Public Property HourSize() As String
        Get
            Return Me.hourSizeField
        End Get
        Set
            Me.hourSizeField = value
            Me.RaisePropertyChanged("HourSize")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only while UnitViewSimpleDataListIDSpecified is True; assigning an ID here does not
    ''' set that flag, so an ID set alone is dropped on write.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property UnitViewSimpleDataListID() As System.Guid
        Get
            Return Me.unitViewSimpleDataListIDField
        End Get
        Set
            Me.unitViewSimpleDataListIDField = value
            Me.RaisePropertyChanged("UnitViewSimpleDataListID")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag out of the XML; the serializer sets it to True when it reads the
    ''' matching attribute and checks it before writing the ID.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UnitViewSimpleDataListIDSpecified() As Boolean
        Get
            Return Me.unitViewSimpleDataListIDFieldSpecified
        End Get
        Set
            Me.unitViewSimpleDataListIDFieldSpecified = value
            Me.RaisePropertyChanged("UnitViewSimpleDataListIDSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Same pairing as UnitViewSimpleDataListID: set UnitViewSimpleDataListFilterIDSpecified as
    ''' well, or the filter ID is not written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property UnitViewSimpleDataListFilterID() As System.Guid
        Get
            Return Me.unitViewSimpleDataListFilterIDField
        End Get
        Set
            Me.unitViewSimpleDataListFilterIDField = value
            Me.RaisePropertyChanged("UnitViewSimpleDataListFilterID")
        End Set
    End Property
    
    ''' <summary>
    ''' Read and written by the serializer only as a presence marker for
    ''' UnitViewSimpleDataListFilterID.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UnitViewSimpleDataListFilterIDSpecified() As Boolean
        Get
            Return Me.unitViewSimpleDataListFilterIDFieldSpecified
        End Get
        Set
            Me.unitViewSimpleDataListFilterIDFieldSpecified = value
            Me.RaisePropertyChanged("UnitViewSimpleDataListFilterIDSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Omitted while equal to ""; a missing attribute on read leaves the "" initializer, so callers
    ''' never see Nothing unless they assign it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property UnitViewHeader() As String
        Get
            Return Me.unitViewHeaderField
        End Get
        Set
            Me.unitViewHeaderField = value
            Me.RaisePropertyChanged("UnitViewHeader")
        End Set
    End Property
    
    ''' <summary>
    ''' Same empty-string default as UnitViewHeader; nothing here resolves the key or chooses
    ''' between key and literal header.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property UnitViewHeaderResourceKey() As String
        Get
            Return Me.unitViewHeaderResourceKeyField
        End Get
        Set
            Me.unitViewHeaderResourceKeyField = value
            Me.RaisePropertyChanged("UnitViewHeaderResourceKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when SummarySectionDataFormIDSpecified is True, like the unit view IDs.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SummarySectionDataFormID() As System.Guid
        Get
            Return Me.summarySectionDataFormIDField
        End Get
        Set
            Me.summarySectionDataFormIDField = value
            Me.RaisePropertyChanged("SummarySectionDataFormID")
        End Set
    End Property
    
    ''' <summary>
    ''' Presence marker for SummarySectionDataFormID; not itself serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SummarySectionDataFormIDSpecified() As Boolean
        Get
            Return Me.summarySectionDataFormIDFieldSpecified
        End Get
        Set
            Me.summarySectionDataFormIDFieldSpecified = value
            Me.RaisePropertyChanged("SummarySectionDataFormIDSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Default False, so EnableExport="true" is the only form that appears.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property EnableExport() As Boolean
        Get
            Return Me.enableExportField
        End Get
        Set
            Me.enableExportField = value
            Me.RaisePropertyChanged("EnableExport")
        End Set
    End Property
End Class

''' <summary>
''' Wraps a choice between two child elements: the element name SimpleDataList or AbstractDate
''' decides which class Item holds after reading, and the runtime type of Item decides the element
''' name on writing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class CalendarWeekScale
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Typed Object because it holds either alternative; Nothing writes an empty CalendarWeekScale
    ''' element.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' Both mappings share Order 0 because they fill the same single slot; assigning an object of
    ''' any other type makes serialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("SimpleDataList", GetType(CalendarWeekScaleSimpleList), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("AbstractDate", GetType(CalendarWeekScaleAbstractDate), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' Declared here because this class does not inherit the base used by CalendarSpec.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so setters can call this
    ''' unconditionally.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' The AbstractDate form of the week scale, carrying a text prefix and a resource key for it as two
''' independent attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class CalendarWeekScaleAbstractDate
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private prefixField As String
    
    Private prefixResourceKeyField As String
    
    ''' <summary>
    ''' Nothing omits the attribute; no fallback to PrefixResourceKey happens in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Prefix() As String
        Get
            Return Me.prefixField
        End Get
        Set
            Me.prefixField = value
            Me.RaisePropertyChanged("Prefix")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PrefixResourceKey() As String
        Get
            Return Me.prefixResourceKeyField
        End Get
        Set
            Me.prefixResourceKeyField = value
            Me.RaisePropertyChanged("PrefixResourceKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' The SimpleDataList form of the week scale, naming the list by its Guid.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class CalendarWeekScaleSimpleList
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private simpleDataListIDField As System.Guid
    
    ''' <summary>
    ''' A Guid with no Specified partner is always written, even when never assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SimpleDataListID() As System.Guid
        Get
            Return Me.simpleDataListIDField
        End Get
        Set
            Me.simpleDataListIDField = value
            Me.RaisePropertyChanged("SimpleDataListID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Maps one data list onto calendar items: field ID attributes say which list columns supply name,
''' description, start, end, unit and color, and the Move and Actions children describe what users
''' may do with those items.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class CalendarDataSource
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing omits the Move element; it is the first child because of Order 0.
    ''' </summary>
    Private moveField As CalendarItemMoveActionType
    
    Private actionsField() As CalendarActionType
    
    Private dataListIDField As System.Guid
    
    Private captionField As String
    
    Private captionResourceKeyField As String
    
    ''' <summary>
    ''' Initializer True matches DefaultValue(True) on Enabled, so a source is on unless the XML
    ''' says Enabled="false".
    ''' </summary>
    Private enabledField As Boolean = True
    
    Private descriptionField As String
    
    ''' <summary>
    ''' Enum value paired with ColorStyleSpecified; without the flag, the enum's default member
    ''' would be indistinguishable from an unset style.
    ''' </summary>
    Private colorStyleField As CalendarDataSourceColorType
    
    Private colorStyleFieldSpecified As Boolean
    
    Private imageKeyField As String
    
    ''' <summary>
    ''' The field ID properties hold column identifiers as plain text; nothing here checks them
    ''' against the data list.
    ''' </summary>
    Private nameFieldIDField As String
    
    Private descriptionFieldIDField As String
    
    Private startDateFieldIDField As String
    
    Private startTimeFieldIDField As String
    
    Private endDateFieldIDField As String
    
    Private endTimeFieldIDField As String
    
    Private unitFieldIDField As String
    
    Private colorStyleFieldIDField As String
    
    ''' <summary>
    ''' Default True; only AlwaysShowLegend="false" is ever written.
    ''' </summary>
    Private alwaysShowLegendField As Boolean = True
    
    ''' <summary>
    ''' Order 0 puts Move before the Actions wrapper; swapping the numbers changes the element
    ''' sequence the reader expects.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Move() As CalendarItemMoveActionType
        Get
            Return Me.moveField
        End Get
        Set
            Me.moveField = value
            Me.RaisePropertyChanged("Move")
        End Set
    End Property
    
    ''' <summary>
    ''' Same Action item naming as CalendarSpec.Actions, but scoped to this source.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property Actions() As CalendarActionType()
        Get
            Return Me.actionsField
        End Get
        Set
            Me.actionsField = value
            Me.RaisePropertyChanged("Actions")
        End Set
    End Property
    
    ''' <summary>
    ''' Always written as an attribute, because there is no Specified flag for it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataListID() As System.Guid
        Get
            Return Me.dataListIDField
        End Get
        Set
            Me.dataListIDField = value
            Me.RaisePropertyChanged("DataListID")
        End Set
    End Property
    
    ''' <summary>
    ''' Caption and CaptionResourceKey are stored side by side; this class does not pick one over
    ''' the other.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Caption() As String
        Get
            Return Me.captionField
        End Get
        Set
            Me.captionField = value
            Me.RaisePropertyChanged("Caption")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CaptionResourceKey() As String
        Get
            Return Me.captionResourceKeyField
        End Get
        Set
            Me.captionResourceKeyField = value
            Me.RaisePropertyChanged("CaptionResourceKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Omitted while True; False is written as Enabled="false".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property Enabled() As Boolean
        Get
            Return Me.enabledField
        End Get
        Set
            Me.enabledField = value
            Me.RaisePropertyChanged("Enabled")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only while ColorStyleSpecified is True; setting the style alone leaves it out of the
    ''' XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ColorStyle() As CalendarDataSourceColorType
        Get
            Return Me.colorStyleField
        End Get
        Set
            Me.colorStyleField = value
            Me.RaisePropertyChanged("ColorStyle")
        End Set
    End Property
    
    ''' <summary>
    ''' Set to True by the serializer when ColorStyle is read, and must be set by callers who assign
    ''' ColorStyle before writing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ColorStyleSpecified() As Boolean
        Get
            Return Me.colorStyleFieldSpecified
        End Get
        Set
            Me.colorStyleFieldSpecified = value
            Me.RaisePropertyChanged("ColorStyleSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ImageKey() As String
        Get
            Return Me.imageKeyField
        End Get
        Set
            Me.imageKeyField = value
            Me.RaisePropertyChanged("ImageKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Column names for the item title and the description text.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NameFieldID() As String
        Get
            Return Me.nameFieldIDField
        End Get
        Set
            Me.nameFieldIDField = value
            Me.RaisePropertyChanged("NameFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DescriptionFieldID() As String
        Get
            Return Me.descriptionFieldIDField
        End Get
        Set
            Me.descriptionFieldIDField = value
            Me.RaisePropertyChanged("DescriptionFieldID")
        End Set
    End Property
    
    ''' <summary>
    ''' Start and end are split into separate date and time column IDs, each optional and omitted
    ''' when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property StartDateFieldID() As String
        Get
            Return Me.startDateFieldIDField
        End Get
        Set
            Me.startDateFieldIDField = value
            Me.RaisePropertyChanged("StartDateFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property StartTimeFieldID() As String
        Get
            Return Me.startTimeFieldIDField
        End Get
        Set
            Me.startTimeFieldIDField = value
            Me.RaisePropertyChanged("StartTimeFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property EndDateFieldID() As String
        Get
            Return Me.endDateFieldIDField
        End Get
        Set
            Me.endDateFieldIDField = value
            Me.RaisePropertyChanged("EndDateFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property EndTimeFieldID() As String
        Get
            Return Me.endTimeFieldIDField
        End Get
        Set
            Me.endTimeFieldIDField = value
            Me.RaisePropertyChanged("EndTimeFieldID")
        End Set
    End Property
    
    ''' <summary>
    ''' Column whose value places an item in the units view.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property UnitFieldID() As String
        Get
            Return Me.unitFieldIDField
        End Get
        Set
            Me.unitFieldIDField = value
            Me.RaisePropertyChanged("UnitFieldID")
        End Set
    End Property
    
    ''' <summary>
    ''' Column that supplies a per-item color style, alongside the source-wide ColorStyle.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ColorStyleFieldID() As String
        Get
            Return Me.colorStyleFieldIDField
        End Get
        Set
            Me.colorStyleFieldIDField = value
            Me.RaisePropertyChanged("ColorStyleFieldID")
        End Set
    End Property
    
    ''' <summary>
    ''' Same True default rule as Enabled.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property AlwaysShowLegend() As Boolean
        Get
            Return Me.alwaysShowLegendField
        End Get
        Set
            Me.alwaysShowLegendField = value
            Me.RaisePropertyChanged("AlwaysShowLegend")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same unconditional raise as the other classes; handlers receive this instance as sender.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes the drag-to-move action on calendar items: an optional DefaultValues child, the data
''' form to run, and whether saving happens automatically.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class CalendarItemMoveActionType
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Serialized as the only child element; Nothing omits it.
    ''' </summary>
    Private defaultValuesField As CalendarDefaultValues
    
    Private dataFormIDField As System.Guid
    
    ''' <summary>
    ''' Boolean paired with AutoSaveSpecified, so an unset AutoSave is left out rather than written
    ''' as false.
    ''' </summary>
    Private autoSaveField As Boolean
    
    Private autoSaveFieldSpecified As Boolean
    
    ''' <summary>
    ''' Enabled is text, not Boolean, so any string survives a round trip unchanged.
    ''' </summary>
    Private enabledField As String = "True"
    
    ''' <summary>
    ''' Order 0 is required here because ordering is used for elements in this type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DefaultValues() As CalendarDefaultValues
        Get
            Return Me.defaultValuesField
        End Get
        Set
            Me.defaultValuesField = value
            Me.RaisePropertyChanged("DefaultValues")
        End Set
    End Property
    
    ''' <summary>
    ''' Always written, even when never assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataFormID() As System.Guid
        Get
            Return Me.dataFormIDField
        End Get
        Set
            Me.dataFormIDField = value
            Me.RaisePropertyChanged("DataFormID")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only while AutoSaveSpecified is True; for example, AutoSave = True with the flag
    ''' left False produces no AutoSave attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AutoSave() As Boolean
        Get
            Return Me.autoSaveField
        End Get
        Set
            Me.autoSaveField = value
            Me.RaisePropertyChanged("AutoSave")
        End Set
    End Property
    
    ''' <summary>
    ''' Not serialized; the serializer sets it to True when it reads an AutoSave attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AutoSaveSpecified() As Boolean
        Get
            Return Me.autoSaveFieldSpecified
        End Get
        Set
            Me.autoSaveFieldSpecified = value
            Me.RaisePropertyChanged("AutoSaveSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' The default comparison is on the string, so "True" is omitted while "true" or "False" is
    ''' written as given.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("True")>  _
    Public Property Enabled() As String
        Get
            Return Me.enabledField
        End Get
        Set
            Me.enabledField = value
            Me.RaisePropertyChanged("Enabled")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raised for each property assignment in this class, including Specified flags.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
