''' <summary>
''' Generated XML proxy type for a data list section in the bb_dorvetec_pagedefinition namespace.
''' Hand edits here are lost if the web reference is regenerated. Each field's initializer
''' matches its DefaultValue, so an attribute left out on write reads back as the same value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class DataListSectionType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private renderStyleField As DataListRenderStyleType

    Private parameterSectionField As ParameterSection

    Private idField As System.Guid

    ''' <summary>
    ''' Because this initializer and the DefaultValue on ShowBorder are both false, XmlSerializer
    ''' writes a ShowBorder attribute only when the value is true; saving an untouched instance adds
    ''' nothing for it.
    ''' </summary>
    Private showBorderField As Boolean = false

    ''' <summary>
    ''' Starts true, so the write side works the other way round from ShowBorder:
    ''' AutoLoadList="false" appears in the output only after the property is set to False, and True
    ''' is left out.
    ''' </summary>
    Private autoLoadListField As Boolean = true

    Private autoDisplayFiltersField As Boolean = false

    ''' <summary>
    ''' These three settings are held as text rather than Boolean, so XmlSerializer compares them to
    ''' their string DefaultValue with an ordinal, case-sensitive string comparison. For example,
    ''' "True" is omitted on write, but "true" or " True" is written as given. Any text is accepted
    ''' here, not just the two words.
    ''' </summary>
    Private showRowTotalsField As String = "True"

    Private allowSortField As String = "True"

    Private hideFiltersField As String = "False"

    ''' <summary>
    ''' Order 0 here and Order 1 on ParameterSection place the RenderStyle element before the
    ''' ParameterSection element on write. Any new element property added to this class also needs
    ''' an Order, because XmlSerializer rejects a type that mixes ordered and unordered elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property RenderStyle() As DataListRenderStyleType
        Get
            ' Returns Nothing when the document had no RenderStyle element, since the field has no
            ' initializer and the reader only assigns elements it finds.
            Return Me.renderStyleField
        End Get
        Set
            Me.renderStyleField = value
            ' The field is stored before the event is raised, so a handler that reads RenderStyle
            ' sees the new value. The event fires on every assignment, even when the same value is
            ' assigned again.
            Me.RaisePropertyChanged("RenderStyle")
        End Set
    End Property

    ''' <summary>
    ''' When this reference is Nothing, no ParameterSection element is written at all. Changing a
    ''' property inside the nested object raises that object's PropertyChanged, not this one; only
    ''' replacing the whole reference raises it here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ParameterSection() As ParameterSection
        Get
            Return Me.parameterSectionField
        End Get
        Set
            Me.parameterSectionField = value
            Me.RaisePropertyChanged("ParameterSection")
        End Set
    End Property

    ''' <summary>
    ''' Guid is a value type and this property has no DefaultValue, so every serialization writes an
    ''' ID attribute. On read, a missing attribute leaves the field at whatever the constructor gave
    ''' it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ShowBorder() As Boolean
        Get
            Return Me.showBorderField
        End Get
        Set
            Me.showBorderField = value
            Me.RaisePropertyChanged("ShowBorder")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AutoLoadList() As Boolean
        Get
            Return Me.autoLoadListField
        End Get
        Set
            Me.autoLoadListField = value
            Me.RaisePropertyChanged("AutoLoadList")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AutoDisplayFilters() As Boolean
        Get
            Return Me.autoDisplayFiltersField
        End Get
        Set
            Me.autoDisplayFiltersField = value
            Me.RaisePropertyChanged("AutoDisplayFilters")
        End Set
    End Property

    ''' <summary>
    ''' The property name passed to RaisePropertyChanged is a string literal in every setter.
    ''' Renaming a property without changing its literal sends listeners a name that no longer
    ''' exists.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("True")>  _
    Public Property ShowRowTotals() As String
        Get
            Return Me.showRowTotalsField
        End Get
        Set
            Me.showRowTotalsField = value
            Me.RaisePropertyChanged("ShowRowTotals")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("True")>  _
    Public Property AllowSort() As String
        Get
            Return Me.allowSortField
        End Get
        Set
            Me.allowSortField = value
            Me.RaisePropertyChanged("AllowSort")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("False")>  _
    Public Property HideFilters() As String
        Get
            Return Me.hideFiltersField
        End Get
        Set
            Me.hideFiltersField = value
            Me.RaisePropertyChanged("HideFilters")
        End Set
    End Property

    ''' <summary>
    ''' Each class here declares its own PropertyChanged event, so listeners subscribe per instance.
    ''' If no handler is attached, RaiseEvent does nothing. During deserialization the setters run
    ''' before any caller can subscribe, so those events reach no one.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This is Protected, so a derived class can raise change notification for members it adds. It
    ''' raises the event with whatever name it is given and does not check that name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds field mappings for a section. Both DataListSectionType and UIWidgetSection embed it as
''' their Order 1 element, so the same structure is serialized under each of them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ParameterSection
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Serialized as a FieldMappings wrapper element with one FieldMapping child per entry. Because
    ''' the items are not nullable, a Nothing entry in the array is skipped on write rather than
    ''' written as a nil element.
    ''' </summary>
    Private fieldMappingsField() As ParameterSectionFieldMapping

    Private idField As System.Guid

    ''' <summary>
    ''' A false value is the default and is not written. Only HideOwnFilters="true" appears in the
    ''' output.
    ''' </summary>
    Private hideOwnFiltersField As Boolean = false

    ''' <summary>
    ''' Read side: if there is no FieldMappings element, the array stays Nothing; an empty wrapper
    ''' element gives a zero-length array instead. Code that reads this array must handle both
    ''' cases.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("FieldMapping", IsNullable:=false)>  _
    Public Property FieldMappings() As ParameterSectionFieldMapping()
        Get
            Return Me.fieldMappingsField
        End Get
        Set
            ' The array is stored by reference, so changing an element in place afterwards raises
            ' no PropertyChanged. Only assigning a new array through this setter does.
            Me.fieldMappingsField = value
            Me.RaisePropertyChanged("FieldMappings")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HideOwnFilters() As Boolean
        Get
            Return Me.hideOwnFiltersField
        End Get
        Set
            Me.hideOwnFiltersField = value
            Me.RaisePropertyChanged("HideOwnFilters")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Pairs two ParameterSectionFieldMappingField values as ordered child elements, ParameterField
''' first and DestinationField second. Each child carries its content as element text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ParameterSectionFieldMapping
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A Nothing here leaves the ParameterField element out. On read, a missing element leaves it
    ''' Nothing, so code that consumes the pair must expect either side to be absent.
    ''' </summary>
    Private parameterFieldField As ParameterSectionFieldMappingField

    Private destinationFieldField As ParameterSectionFieldMappingField

    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ParameterField() As ParameterSectionFieldMappingField
        Get
            Return Me.parameterFieldField
        End Get
        Set
            Me.parameterFieldField = value
            Me.RaisePropertyChanged("ParameterField")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DestinationField() As ParameterSectionFieldMappingField
        Get
            Return Me.destinationFieldField
        End Get
        Set
            Me.destinationFieldField = value
            Me.RaisePropertyChanged("DestinationField")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Wraps one string so that it becomes the text content of the enclosing ParameterField or
''' DestinationField element, with no attributes or child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ParameterSectionFieldMappingField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private valueField As String

    ''' <summary>
    ''' XmlText puts the string directly inside the parent element: Value = "X" inside
    ''' ParameterField writes the text X between the ParameterField tags. If the element is present
    ''' on read but empty, the value is not set and stays Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Carries only an ID attribute. Its single property follows the same Guid rule as the other
''' sections, so an ID is always written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class RelationshipMapSection
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private idField As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Settings for a report section. It holds an ordered list of parameter values and several display
''' switches, each kept as an attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ReportSectionType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Each entry in this array is written as a ParameterValue element inside a ParameterValues
    ''' wrapper. A Nothing array leaves the wrapper out.
    ''' </summary>
    Private parameterValuesField() As ParameterValueDescriptor

    Private idField As System.Guid

    ''' <summary>
    ''' DisplayPromptArea, DisplayDocumentMap and AutoLoad start false and DisplayToolbar starts
    ''' true. In each case, only a value that differs from its start is written as an attribute.
    ''' </summary>
    Private displayPromptAreaField As Boolean = false

    Private displayDocumentMapField As Boolean = false

    Private displayToolbarField As Boolean = true

    ''' <summary>
    ''' A string attribute with no DefaultValue. Nothing leaves the HistoryID attribute out, while
    ''' an empty string is still written as an attribute with an empty value.
    ''' </summary>
    Private historyIDField As String

    ''' <summary>
    ''' Its initializer matches the false DefaultValue, so AutoLoad="true" is the only form that
    ''' appears in the output.
    ''' </summary>
    Private autoLoadField As Boolean = false

    ''' <summary>
    ''' The wrapper belongs to bb_dorvetec_pagedefinition, but each ParameterValue item belongs to
    ''' bb_dorvetec_commontypes. If the item namespace here does not match the document,
    ''' XmlSerializer treats the items as unknown elements and skips them without error.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ParameterValue", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=false)>  _
    Public Property ParameterValues() As ParameterValueDescriptor()
        Get
            Return Me.parameterValuesField
        End Get
        Set
            Me.parameterValuesField = value
            Me.RaisePropertyChanged("ParameterValues")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DisplayPromptArea() As Boolean
        Get
            Return Me.displayPromptAreaField
        End Get
        Set
            Me.displayPromptAreaField = value
            Me.RaisePropertyChanged("DisplayPromptArea")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DisplayDocumentMap() As Boolean
        Get
            Return Me.displayDocumentMapField
        End Get
        Set
            Me.displayDocumentMapField = value
            Me.RaisePropertyChanged("DisplayDocumentMap")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property DisplayToolbar() As Boolean
        Get
            Return Me.displayToolbarField
        End Get
        Set
            Me.displayToolbarField = value
            Me.RaisePropertyChanged("DisplayToolbar")
        End Set
    End Property

    ''' <summary>
    ''' Unlike ID, this attribute is optional in the output because it is a reference type that can
    ''' be Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HistoryID() As String
        Get
            Return Me.historyIDField
        End Get
        Set
            Me.historyIDField = value
            Me.RaisePropertyChanged("HistoryID")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AutoLoad() As Boolean
        Get
            Return Me.autoLoadField
        End Get
        Set
            Me.autoLoadField = value
            Me.RaisePropertyChanged("AutoLoad")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Combines a static parameter list and a ParameterSection as ordered child elements, with ID,
''' ShowBorder and AutoHeight as attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class UIWidgetSection
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Written first, as a StaticParameters element, and omitted when Nothing. Its contents come
    ''' from the ParameterValueObjectList type.
    ''' </summary>
    Private staticParametersField As ParameterValueObjectList

    ''' <summary>
    ''' Shares the ParameterSection type with DataListSectionType, so changes to that type's layout
    ''' affect both sections.
    ''' </summary>
    Private parameterSectionField As ParameterSection

    Private idField As System.Guid

    Private showBorderField As Boolean = false

    ''' <summary>
    ''' Starts false to match its DefaultValue, so AutoHeight is written only when it is true.
    ''' </summary>
    Private autoHeightField As Boolean = false

    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property StaticParameters() As ParameterValueObjectList
        Get
            Return Me.staticParametersField
        End Get
        Set
            Me.staticParametersField = value
            Me.RaisePropertyChanged("StaticParameters")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ParameterSection() As ParameterSection
        Get
            Return Me.parameterSectionField
        End Get
        Set
            Me.parameterSectionField = value
            Me.RaisePropertyChanged("ParameterSection")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ShowBorder() As Boolean
        Get
            Return Me.showBorderField
        End Get
        Set
            Me.showBorderField = value
            Me.RaisePropertyChanged("ShowBorder")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AutoHeight() As Boolean
        Get
            Return Me.autoHeightField
        End Get
        Set
            Me.autoHeightField = value
            Me.RaisePropertyChanged("AutoHeight")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes an embedded page by Url, with an optional WinUIOptions child element and an
''' IsScrollable attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class WebPageSection
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A Nothing reference leaves the WinUIOptions element out. When the element is present, the
    ''' attributes it omits come back at the initializers of WebPageSectionWinUIOptions.
    ''' </summary>
    Private winUIOptionsField As WebPageSectionWinUIOptions

    ''' <summary>
    ''' The text is written as stored, with no check on its form. A Nothing value leaves the Url
    ''' attribute out.
    ''' </summary>
    Private urlField As String

    ''' <summary>
    ''' False is both the start value and the default, so IsScrollable="true" is the only form that
    ''' gets written.
    ''' </summary>
    Private isScrollableField As Boolean = false

    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property WinUIOptions() As WebPageSectionWinUIOptions
        Get
            Return Me.winUIOptionsField
        End Get
        Set
            Me.winUIOptionsField = value
            Me.RaisePropertyChanged("WinUIOptions")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Url() As String
        Get
            Return Me.urlField
        End Get
        Set
            Me.urlField = value
            Me.RaisePropertyChanged("Url")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsScrollable() As Boolean
        Get
            Return Me.isScrollableField
        End Get
        Set
            Me.isScrollableField = value
            Me.RaisePropertyChanged("IsScrollable")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A set of eight Boolean switches, all kept as attributes of the WinUIOptions element. Each one's
''' initializer equals its DefaultValue.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class WebPageSectionWinUIOptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' AllowNavigation, AllowWebBrowserDrop, IsWebBrowserContextMenuEnabled, ScrollBarsEnabled and
    ''' WebBrowserShortcutsEnabled all start true. For example, setting ScrollBarsEnabled to False
    ''' writes ScrollBarsEnabled="false", while a fresh instance writes an empty WinUIOptions
    ''' element.
    ''' </summary>
    Private allowNavigationField As Boolean = true

    Private allowWebBrowserDropField As Boolean = true

    Private isWebBrowserContextMenuEnabledField As Boolean = true

    ''' <summary>
    ''' ScriptErrorsSuppressed, UseHttpGetAndLoadManually and ProvideCredentialsFromLogin start
    ''' false, so each of them appears in the output only when set to true.
    ''' </summary>
    Private scriptErrorsSuppressedField As Boolean = false

    Private scrollBarsEnabledField As Boolean = true

    Private webBrowserShortcutsEnabledField As Boolean = true

    Private useHttpGetAndLoadManuallyField As Boolean = false

    Private provideCredentialsFromLoginField As Boolean = false

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowNavigation() As Boolean
        Get
            Return Me.allowNavigationField
        End Get
        Set
            Me.allowNavigationField = value
            Me.RaisePropertyChanged("AllowNavigation")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowWebBrowserDrop() As Boolean
        Get
            Return Me.allowWebBrowserDropField
        End Get
        Set
            Me.allowWebBrowserDropField = value
            Me.RaisePropertyChanged("AllowWebBrowserDrop")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property IsWebBrowserContextMenuEnabled() As Boolean
        Get
            Return Me.isWebBrowserContextMenuEnabledField
        End Get
        Set
            Me.isWebBrowserContextMenuEnabledField = value
            Me.RaisePropertyChanged("IsWebBrowserContextMenuEnabled")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ScriptErrorsSuppressed() As Boolean
        Get
            Return Me.scriptErrorsSuppressedField
        End Get
        Set
            Me.scriptErrorsSuppressedField = value
            Me.RaisePropertyChanged("ScriptErrorsSuppressed")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property ScrollBarsEnabled() As Boolean
        Get
            Return Me.scrollBarsEnabledField
        End Get
        Set
            Me.scrollBarsEnabledField = value
            Me.RaisePropertyChanged("ScrollBarsEnabled")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property WebBrowserShortcutsEnabled() As Boolean
        Get
            Return Me.webBrowserShortcutsEnabledField
        End Get
        Set
            Me.webBrowserShortcutsEnabledField = value
            Me.RaisePropertyChanged("WebBrowserShortcutsEnabled")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseHttpGetAndLoadManually() As Boolean
        Get
            Return Me.useHttpGetAndLoadManuallyField
        End Get
        Set
            Me.useHttpGetAndLoadManuallyField = value
            Me.RaisePropertyChanged("UseHttpGetAndLoadManually")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ProvideCredentialsFromLogin() As Boolean
        Get
            Return Me.provideCredentialsFromLoginField
        End Get
        Set
            Me.provideCredentialsFromLoginField = value
            Me.RaisePropertyChanged("ProvideCredentialsFromLogin")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Pairs a PageTab with a Sequence number. The tab is written as a child element and the number as
''' an attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class AddTabDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Written as the Tab element and left out when Nothing. On read, a missing Tab element leaves
    ''' this field Nothing.
    ''' </summary>
    Private tabField As PageTab

    ''' <summary>
    ''' The Integer starts at 0 to match its DefaultValue. For example, Sequence = 3 writes
    ''' Sequence="3", while 0 writes no attribute and reads back as 0.
    ''' </summary>
    Private sequenceField As Integer = 0

    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Tab() As PageTab
        Get
            Return Me.tabField
        End Get
        Set
            Me.tabField = value
            Me.RaisePropertyChanged("Tab")
        End Set
    End Property

    ''' <summary>
    ''' No range is enforced, so negative and duplicate sequence values are stored and written as
    ''' given.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property Sequence() As Integer
        Get
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
            Me.RaisePropertyChanged("Sequence")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Like the other classes here, this raises the event synchronously on the thread that runs the
    ''' setter, so a handler runs before the setter returns.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
