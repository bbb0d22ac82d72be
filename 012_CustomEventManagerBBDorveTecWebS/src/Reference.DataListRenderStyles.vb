' Defines the object model that XmlSerializer maps to and from XML for list render-style settings,
' one class per XML type, all in one shared XML namespace. Every property setter stores its value
' and then raises PropertyChanged through the class's own RaisePropertyChanged. Data nests top
' down: AlterRenderStyleDescriptor holds either a ReplaceDataListDetailViewFormDescriptor or a
' ReplaceRenderStyleDescriptor; the latter wraps a DataListRenderStyleType, whose Item holds one
' concrete view style, and the view styles reuse DetailViewForm and Legend, with Legend carrying
' LegendExpression entries. Every constructor assignment matches the DefaultValueAttribute on the
' same property, so omitted attributes round-trip to the same value. Option Strict Off allows
' late-bound use of the Object-typed Item members.
Option Strict Off
Option Explicit On



''' <summary>
''' Top of a replace operation: Item holds at most one of two descriptor kinds, and the XML element
''' name decides which. The attributes place the type in the shared XML namespace, make the debugger
''' step over its members and mark it Serializable for formatter-based serialization as well as
''' XmlSerializer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class AlterRenderStyleDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Typed Object because the two choices share no base type beyond Object, so callers must test
    ''' the runtime type with TypeOf or TryCast before use.
    ''' </summary>
    Private itemField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ReplaceDetailViewForm", GetType(ReplaceDataListDetailViewFormDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ReplaceRenderStyle", GetType(ReplaceRenderStyleDescriptor), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' On write, XmlSerializer picks the element name from the runtime type:
            ' ReplaceDataListDetailViewFormDescriptor becomes ReplaceDetailViewForm and
            ' ReplaceRenderStyleDescriptor becomes ReplaceRenderStyle. Any other type is accepted
            ' here but makes serialization throw InvalidOperationException.
            Me.itemField = value
            ' Raised after the store even when the new value equals the old one, so listeners can
            ' get notifications where nothing changed.
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' Visual Basic backs this event with a hidden PropertyChangedEvent field, which
    ''' RaisePropertyChanged reads directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copying the delegate to a local first means a handler removed on another thread between
        ' the Nothing test and the call cannot turn the call into a NullReferenceException.
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the field is Nothing and the notification is simply dropped.
        If (Not (handler) Is Nothing) Then
            ' The name passed is a string literal that bindings match against the property name,
            ' so renaming a property without updating its string silently breaks those bindings.
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ReplaceDataListDetailViewFormDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Pairs Previous* values with New* values, and every member is an XML attribute rather than a
    ''' child element. String members start as Nothing and are left out of the XML until assigned.
    ''' </summary>
    Private previousHeaderCaptionField As String
    
    Private previousDataFormIDField As System.Guid
    
    ''' <summary>
    ''' Companion flag that XmlSerializer finds by the name PreviousDataFormIDSpecified:
    ''' PreviousDataFormID is written only while this is True, and reading a document that has the
    ''' attribute sets it True. Assigning PreviousDataFormID does not set this flag, so a caller who
    ''' forgets it loses the value on save.
    ''' </summary>
    Private previousDataFormIDFieldSpecified As Boolean
    
    ''' <summary>
    ''' Unlike PreviousDataFormID, this Guid has no Specified companion, so it is always written as
    ''' an attribute whether or not it was ever assigned.
    ''' </summary>
    Private newDataFormIDField As System.Guid
    
    Private newHeaderCaptionField As String
    
    Private newHeaderCaptionResourceKeyField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PreviousHeaderCaption() As String
        Get
            Return Me.previousHeaderCaptionField
        End Get
        Set
            Me.previousHeaderCaptionField = value
            Me.RaisePropertyChanged("PreviousHeaderCaption")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PreviousDataFormID() As System.Guid
        Get
            Return Me.previousDataFormIDField
        End Get
        Set
            Me.previousDataFormIDField = value
            Me.RaisePropertyChanged("PreviousDataFormID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreviousDataFormIDSpecified() As Boolean
        Get
            Return Me.previousDataFormIDFieldSpecified
        End Get
        Set
            ' XmlIgnore keeps the flag itself out of the XML. Changing it raises its own
            ' notification, so a listener watching only PreviousDataFormID is not told when that
            ' value is added to or dropped from the output.
            Me.previousDataFormIDFieldSpecified = value
            Me.RaisePropertyChanged("PreviousDataFormIDSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NewDataFormID() As System.Guid
        Get
            Return Me.newDataFormIDField
        End Get
        Set
            Me.newDataFormIDField = value
            Me.RaisePropertyChanged("NewDataFormID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NewHeaderCaption() As String
        Get
            Return Me.newHeaderCaptionField
        End Get
        Set
            Me.newHeaderCaptionField = value
            Me.RaisePropertyChanged("NewHeaderCaption")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NewHeaderCaptionResourceKey() As String
        Get
            Return Me.newHeaderCaptionResourceKeyField
        End Get
        Set
            Me.newHeaderCaptionResourceKeyField = value
            Me.RaisePropertyChanged("NewHeaderCaptionResourceKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ReplaceRenderStyleDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as a RenderStyle child element, so the XML nests ReplaceRenderStyle, then
    ''' RenderStyle, then one view element chosen by DataListRenderStyleType.Item. A Nothing value
    ''' leaves the RenderStyle element out.
    ''' </summary>
    Private renderStyleField As DataListRenderStyleType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property RenderStyle() As DataListRenderStyleType
        Get
            Return Me.renderStyleField
        End Get
        Set
            Me.renderStyleField = value
            Me.RaisePropertyChanged("RenderStyle")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected rather than Private so a subclass can raise notifications for properties it adds.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class DataListRenderStyleType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Typed Object because the view styles share no base beyond Object. Reading fills it with the
    ''' class mapped to the element name, e.g. a GroupedView element yields a
    ''' GroupedViewDataListRenderStyle and a RelationalView element a
    ''' RelationalViewDataListRenderStyle.
    ''' </summary>
    Private itemField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("GroupedView", GetType(GroupedViewDataListRenderStyle), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("StandardView", GetType(StandardViewDataListRenderStyle), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("RepeaterView", GetType(RepeaterViewDataListRenderStyle), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("RelationalView", GetType(RelationalViewDataListRenderStyle), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' On write, the runtime type selects one of the four element names above. An object of
            ' an unmapped type makes serialization throw InvalidOperationException.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class GroupedViewDataListRenderStyle
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Groups, DetailViewForm and Legend are child elements whose Order values 0, 1 and 2 fix their
    ''' sequence in the output. Once any member of a class uses Order, XmlSerializer requires every
    ''' element member of that class to carry one, so a new element property needs an Order too.
    ''' This field is written as a Groups wrapper with one Group child per entry and is omitted
    ''' while Nothing.
    ''' </summary>
    Private groupsField() As DataListGroupType
    
    Private detailViewFormField As DetailViewForm
    
    Private legendField As Legend
    
    Private defaultSortOrderField As DataListDefaultGroupSort
    
    Public Sub New()
        MyBase.New
        ' Matches DefaultValue(Ascending) on DefaultSortOrder: Ascending is omitted on write, and
        ' a document lacking the attribute still yields Ascending because the constructor set it
        ' first. Changing only one side breaks round-tripping: if the attribute named another
        ' member while this stayed Ascending, a value equal to that member would be omitted on
        ' write and read back as Ascending.
        Me.defaultSortOrderField = DataListDefaultGroupSort.Ascending
    End Sub
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Group", IsNullable:=false)>  _
    Public Property Groups() As DataListGroupType()
        Get
            Return Me.groupsField
        End Get
        Set
            ' The array is stored by reference, and a notification fires only when the reference
            ' is replaced; editing an element of the existing array raises nothing.
            Me.groupsField = value
            Me.RaisePropertyChanged("Groups")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DetailViewForm() As DetailViewForm
        Get
            Return Me.detailViewFormField
        End Get
        Set
            Me.detailViewFormField = value
            Me.RaisePropertyChanged("DetailViewForm")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Legend() As Legend
        Get
            Return Me.legendField
        End Get
        Set
            Me.legendField = value
            Me.RaisePropertyChanged("Legend")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(DataListDefaultGroupSort.Ascending),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultSortOrder() As DataListDefaultGroupSort
        Get
            Return Me.defaultSortOrderField
        End Get
        Set
            Me.defaultSortOrderField = value
            Me.RaisePropertyChanged("DefaultSortOrder")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class DataListGroupType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One grouping entry, written as a Group element carrying ColumnName and Default attributes;
    ''' ColumnName has no default and is omitted while Nothing.
    ''' </summary>
    Private columnNameField As String
    
    Private defaultField As Boolean
    
    Public Sub New()
        MyBase.New
        ' A Boolean field already starts False; this assignment keeps it in step with
        ' DefaultValue(false), so Default is written only when True, and a group without the
        ' attribute reads back False.
        Me.defaultField = false
    End Sub
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ColumnName() As String
        Get
            Return Me.columnNameField
        End Get
        Set
            Me.columnNameField = value
            Me.RaisePropertyChanged("ColumnName")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property [Default]() As Boolean
        Get
            ' Declared as [Default] because Default is a Visual Basic keyword; the XML attribute
            ' and the notification name are both plain Default.
            Return Me.defaultField
        End Get
        Set
            Me.defaultField = value
            Me.RaisePropertyChanged("Default")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class DetailViewForm
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Unlike the Guid IDs elsewhere in this file, this ID is held as text, so any string is
    ''' accepted and written back unchanged; with no default it is omitted while Nothing.
    ''' </summary>
    Private viewDataFormIDField As String
    
    Private recordIDFieldField As String
    
    Private headerCaptionField As String
    
    Private headerCaptionResourceKeyField As String
    
    Private dockStyleField As DataListDetailDockStyle
    
    ''' <summary>
    ''' DefaultVisible and AllowClose hold text, not Booleans, defaulting to the string "True". The
    ''' default check compares strings, so a value such as "true" counts as different and is written
    ''' out.
    ''' </summary>
    Private defaultVisibleField As String
    
    Private allowCloseField As String
    
    Public Sub New()
        MyBase.New
        ' Each assignment mirrors the DefaultValueAttribute on its property, giving the values
        ' that a DetailViewForm element without those attributes reads back as, e.g. RecordIDField
        ' "ID" and DockStyle Bottom; ViewDataFormID is not set and stays Nothing.
        Me.recordIDFieldField = "ID"
        Me.headerCaptionField = ""
        Me.headerCaptionResourceKeyField = ""
        Me.dockStyleField = DataListDetailDockStyle.Bottom
        Me.defaultVisibleField = "True"
        Me.allowCloseField = "True"
    End Sub
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ViewDataFormID() As String
        Get
            Return Me.viewDataFormIDField
        End Get
        Set
            Me.viewDataFormIDField = value
            Me.RaisePropertyChanged("ViewDataFormID")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute("ID"),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordIDField() As String
        Get
            Return Me.recordIDFieldField
        End Get
        Set
            Me.recordIDFieldField = value
            Me.RaisePropertyChanged("RecordIDField")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HeaderCaption() As String
        Get
            Return Me.headerCaptionField
        End Get
        Set
            Me.headerCaptionField = value
            Me.RaisePropertyChanged("HeaderCaption")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HeaderCaptionResourceKey() As String
        Get
            Return Me.headerCaptionResourceKeyField
        End Get
        Set
            Me.headerCaptionResourceKeyField = value
            Me.RaisePropertyChanged("HeaderCaptionResourceKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(DataListDetailDockStyle.Bottom),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DockStyle() As DataListDetailDockStyle
        Get
            Return Me.dockStyleField
        End Get
        Set
            ' Bottom equals the declared default and is omitted on write; any other member is
            ' written as an attribute.
            Me.dockStyleField = value
            Me.RaisePropertyChanged("DockStyle")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute("True"),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultVisible() As String
        Get
            Return Me.defaultVisibleField
        End Get
        Set
            Me.defaultVisibleField = value
            Me.RaisePropertyChanged("DefaultVisible")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute("True"),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AllowClose() As String
        Get
            Return Me.allowCloseField
        End Get
        Set
            Me.allowCloseField = value
            Me.RaisePropertyChanged("AllowClose")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class Legend
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as a LegendExpressionList wrapper holding one element per entry; no item name is
    ''' given, so each item element is named after its type, LegendExpression. Nothing omits the
    ''' wrapper.
    ''' </summary>
    Private legendExpressionListField() As LegendExpression
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property LegendExpressionList() As LegendExpression()
        Get
            Return Me.legendExpressionListField
        End Get
        Set
            ' As with Groups, only replacing the array reference raises a notification.
            Me.legendExpressionListField = value
            Me.RaisePropertyChanged("LegendExpressionList")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class LegendExpression
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One legend entry: ID, ForeColor, Bold, Italics and DisplayStyle are attributes, while Value
    ''' is the element's text content. This ID Guid has no Specified companion, so it is always
    ''' written.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' Colour held as unparsed text and written back as given; no default, so it is omitted while
    ''' Nothing.
    ''' </summary>
    Private foreColorField As String
    
    Private boldField As Boolean
    
    Private italicsField As Boolean
    
    Private displayStyleField As LegendDisplayStyle
    
    Private valueField As String
    
    Public Sub New()
        MyBase.New
        ' These match the DefaultValueAttribute values, so only True flags and a DisplayStyle
        ' other than None appear in the XML; e.g. Bold True with Italics False writes Bold but not
        ' Italics.
        Me.boldField = false
        Me.italicsField = false
        Me.displayStyleField = LegendDisplayStyle.None
    End Sub
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ForeColor() As String
        Get
            Return Me.foreColorField
        End Get
        Set
            Me.foreColorField = value
            Me.RaisePropertyChanged("ForeColor")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Bold() As Boolean
        Get
            Return Me.boldField
        End Get
        Set
            Me.boldField = value
            Me.RaisePropertyChanged("Bold")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Italics() As Boolean
        Get
            Return Me.italicsField
        End Get
        Set
            Me.italicsField = value
            Me.RaisePropertyChanged("Italics")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(LegendDisplayStyle.None),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DisplayStyle() As LegendDisplayStyle
        Get
            Return Me.displayStyleField
        End Get
        Set
            Me.displayStyleField = value
            Me.RaisePropertyChanged("DisplayStyle")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            ' XmlText puts this string in the element body rather than an attribute, so one
            ' LegendExpression element carries both attributes and text.
            Return Me.valueField
        End Get
        Set(ByVal newValue As String)
            ' The parameter is named newValue instead of value; the store-then-notify behaviour is
            ' the same as every other setter.
            Me.valueField = newValue
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class RelationalViewDataListRenderStyle
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' DetailViewForm and Legend are child elements in Order 0 then 1; all the remaining members
    ''' are attributes.
    ''' </summary>
    Private detailViewFormField As DetailViewForm
    
    Private legendField As Legend
    
    ''' <summary>
    ''' IDField and ParentField are plain string attributes with no default, so each is left out of
    ''' the XML while Nothing.
    ''' </summary>
    Private iDFieldField As String
    
    Private parentFieldField As String
    
    Private sequenceFieldField As String
    
    Private autoSizeField As Boolean
    
    Private expandFirstLevelNodesField As Boolean
    
    Private expandAllOnLoadField As Boolean
    
    Public Sub New()
        MyBase.New
        Me.sequenceFieldField = ""
        Me.autoSizeField = false
        ' ExpandFirstLevelNodes is the one flag here that starts True, matching
        ' DefaultValue(true): it is written only when set False, whereas AutoSize and
        ' ExpandAllOnLoad are written only when set True.
        Me.expandFirstLevelNodesField = true
        Me.expandAllOnLoadField = false
    End Sub
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DetailViewForm() As DetailViewForm
        Get
            Return Me.detailViewFormField
        End Get
        Set
            Me.detailViewFormField = value
            Me.RaisePropertyChanged("DetailViewForm")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Legend() As Legend
        Get
            Return Me.legendField
        End Get
        Set
            Me.legendField = value
            Me.RaisePropertyChanged("Legend")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IDField() As String
        Get
            Return Me.iDFieldField
        End Get
        Set
            Me.iDFieldField = value
            Me.RaisePropertyChanged("IDField")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ParentField() As String
        Get
            Return Me.parentFieldField
        End Get
        Set
            Me.parentFieldField = value
            Me.RaisePropertyChanged("ParentField")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SequenceField() As String
        Get
            Return Me.sequenceFieldField
        End Get
        Set
            Me.sequenceFieldField = value
            Me.RaisePropertyChanged("SequenceField")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AutoSize() As Boolean
        Get
            Return Me.autoSizeField
        End Get
        Set
            Me.autoSizeField = value
            Me.RaisePropertyChanged("AutoSize")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(true),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ExpandFirstLevelNodes() As Boolean
        Get
            Return Me.expandFirstLevelNodesField
        End Get
        Set
            ' Setting this False is the case that adds ExpandFirstLevelNodes="false" to the
            ' output; setting it True removes the attribute.
            Me.expandFirstLevelNodesField = value
            Me.RaisePropertyChanged("ExpandFirstLevelNodes")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ExpandAllOnLoad() As Boolean
        Get
            Return Me.expandAllOnLoadField
        End Get
        Set
            Me.expandAllOnLoadField = value
            Me.RaisePropertyChanged("ExpandAllOnLoad")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class RepeaterViewDataListRenderStyle
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Only DetailViewForm is a child element here, and unlike the grouped and relational views
    ''' this style carries no Legend.
    ''' </summary>
    Private detailViewFormField As DetailViewForm
    
    ''' <summary>
    ''' The three colour settings are string attributes with no defaults or constructor values, so
    ''' each starts as Nothing and is left out until assigned. Whatever text the caller stores is
    ''' written back verbatim; nothing here parses it.
    ''' </summary>
    Private headerBackColorField As String
    
    Private headerGradientBackColorField As String
    
    Private captionColorField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DetailViewForm() As DetailViewForm
        Get
            Return Me.detailViewFormField
        End Get
        Set
            Me.detailViewFormField = value
            Me.RaisePropertyChanged("DetailViewForm")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HeaderBackColor() As String
        Get
            Return Me.headerBackColorField
        End Get
        Set
            Me.headerBackColorField = value
            Me.RaisePropertyChanged("HeaderBackColor")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HeaderGradientBackColor() As String
        Get
            Return Me.headerGradientBackColorField
        End Get
        Set
            Me.headerGradientBackColorField = value
            Me.RaisePropertyChanged("HeaderGradientBackColor")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CaptionColor() As String
        Get
            Return Me.captionColorField
        End Get
        Set
            Me.captionColorField = value
            Me.RaisePropertyChanged("CaptionColor")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Same snapshot-then-invoke pattern as the other classes; each class keeps its own copy
        ' because they share no base class that could hold it.
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
