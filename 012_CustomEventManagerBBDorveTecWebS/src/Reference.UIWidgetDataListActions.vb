
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetToolTipStaticValue
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private valueField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            ' The setter stores the new string and then notifies. There is no equality check, so
            ' assigning the same value again still raises PropertyChanged, and listeners must
            ' tolerate repeated notifications.
            Me.valueField = value
            ' The literal must match the property name exactly, because PropertyChanged handlers
            ' identify the changed member by this string. If the property is renamed without
            ' updating the literal, bound listeners refresh the wrong member or none.
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    ''' <summary>
    ''' Implementing the interface event lets data-binding code watch every property of this class
    ''' through one subscription instead of one per member.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every setter in the class goes through this helper. It is Protected so that a derived class
    ''' can announce changes to its own properties in the same way.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached. Setters therefore work the same on
        ' instances nobody has subscribed to, for example while XmlSerializer is still filling a
        ' newly created object.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListChartSeriesDataFormToolTip
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This is serialized first (Order 0) as a Context child element. The same context type is also
    ''' held by both show-page descriptors below, so changing its shape changes the XML of all
    ''' three.
    ''' </summary>
    Private contextField As UIWidgetDataListActionContext
    
    ''' <summary>
    ''' This is written second as a DefaultValueFieldMappings wrapper element containing one
    ''' FieldMapping child per array entry. IsNullable false means no nil marker is emitted for an
    ''' empty entry.
    ''' </summary>
    Private defaultValueFieldMappingsField As UIWidgetDataListFormToolTipFieldMapping()
    
    ''' <summary>
    ''' This uses the same wrapper layout as the mappings, with LinkAction children. Order 2 places
    ''' it after them, so the child sequence is always Context, then DefaultValueFieldMappings, then
    ''' LinkActions.
    ''' </summary>
    Private linkActionsField As UIWidgetDataFormLinkAction()
    
    ''' <summary>
    ''' A Guid is a value type, so it can never be Nothing. The DataFormInstanceID attribute is
    ''' therefore written on this element whether or not the property was ever assigned.
    ''' </summary>
    Private dataFormInstanceIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Context() As UIWidgetDataListActionContext
        Get
            Return Me.contextField
        End Get
        Set
            Me.contextField = value
            Me.RaisePropertyChanged("Context")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("FieldMapping", IsNullable:=false)>  _
    Public Property DefaultValueFieldMappings() As UIWidgetDataListFormToolTipFieldMapping()
        Get
            Return Me.defaultValueFieldMappingsField
        End Get
        Set
            ' The caller's array reference is stored as given. Replacing one of its entries later
            ' changes this object's content without raising PropertyChanged; only assigning a new
            ' array notifies.
            Me.defaultValueFieldMappingsField = value
            Me.RaisePropertyChanged("DefaultValueFieldMappings")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("LinkAction", IsNullable:=false)>  _
    Public Property LinkActions() As UIWidgetDataFormLinkAction()
        Get
            Return Me.linkActionsField
        End Get
        Set
            Me.linkActionsField = value
            Me.RaisePropertyChanged("LinkActions")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataFormInstanceID() As System.Guid
        Get
            Return Me.dataFormInstanceIDField
        End Get
        Set
            ' Guid assignment copies the value, so later changes to the caller's variable do not
            ' affect this field.
            Me.dataFormInstanceIDField = value
            Me.RaisePropertyChanged("DataFormInstanceID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListActionContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This is the only child element. With Value set to Amount on the held object, the context
    ''' serializes as an element wrapping a single DataListField element whose text is Amount.
    ''' </summary>
    Private dataListFieldField As UIWidgetDataListFieldActionContext
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataListField() As UIWidgetDataListFieldActionContext
        Get
            ' This returns the stored reference itself, so edits to the returned object's Value
            ' raise that object's event, not this one's.
            Return Me.dataListFieldField
        End Get
        Set
            Me.dataListFieldField = value
            Me.RaisePropertyChanged("DataListField")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListFieldActionContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' With XmlText on Value, the string becomes the element's text. The element's name comes from
    ''' the property that holds this object: when held by DataListField and Value is Amount, the
    ''' output is a DataListField element containing just Amount.
    ''' </summary>
    Private valueField As String
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListChartSeriesValueToolTip
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The class declares no data members, so its XML form is an element with no attributes or
    ''' content. Its meaning comes only from being present where it is placed.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListChartCategoryActionType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The single ShowPage child is the whole content of this action. When ShowPage is Nothing,
    ''' XmlSerializer writes no ShowPage element, and the action element ends up empty.
    ''' </summary>
    Private showPageField As UIWidgetDataListChartCategoryShowPageActionDescriptor
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ShowPage() As UIWidgetDataListChartCategoryShowPageActionDescriptor
        Get
            Return Me.showPageField
        End Get
        Set
            Me.showPageField = value
            Me.RaisePropertyChanged("ShowPage")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListChartCategoryShowPageActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ActionContext is serialized first and ActionParameters second, both as child elements.
    ''' PageID and TabID are XML attributes on this descriptor's own element, so Order does not
    ''' affect where they appear.
    ''' </summary>
    Private actionContextField As UIWidgetDataListActionContext
    
    ''' <summary>
    ''' This holds the parameter block for the chart category variant. Its type differs from the
    ''' list variant's parameter block even though the two have the same layout.
    ''' </summary>
    Private actionParametersField As UIWidgetDataListChartCategoryShowPageActionParameters
    
    ''' <summary>
    ''' Both Guid attributes are always written because value types have no Nothing state. Code
    ''' reading this XML cannot tell an unset PageID or TabID from one that was deliberately
    ''' assigned.
    ''' </summary>
    Private pageIDField As System.Guid
    
    Private tabIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ActionContext() As UIWidgetDataListActionContext
        Get
            Return Me.actionContextField
        End Get
        Set
            ' Assigning Nothing here also raises the event, and it drops the ActionContext element
            ' from the next serialization.
            Me.actionContextField = value
            Me.RaisePropertyChanged("ActionContext")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ActionParameters() As UIWidgetDataListChartCategoryShowPageActionParameters
        Get
            Return Me.actionParametersField
        End Get
        Set
            Me.actionParametersField = value
            Me.RaisePropertyChanged("ActionParameters")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageID() As System.Guid
        Get
            Return Me.pageIDField
        End Get
        Set
            ' Each set notifies with the PageID name, even when the same Guid is stored again.
            Me.pageIDField = value
            Me.RaisePropertyChanged("PageID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TabID() As System.Guid
        Get
            Return Me.tabIDField
        End Get
        Set
            ' TabID follows the same rule as PageID: it is stored, then PropertyChanged is raised
            ' unconditionally.
            Me.tabIDField = value
            Me.RaisePropertyChanged("TabID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListChartCategoryShowPageActionParameters
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Unlike the LinkActions properties, XmlElement on an array flattens it. Each entry becomes a
    ''' sibling ActionParameter element directly inside ActionParameters, with no extra wrapper; two
    ''' entries yield two ActionParameter children next to each other.
    ''' </summary>
    Private actionParameterField() As UIWidgetDataListChartCategoryShowPageActionParameter
    
    ''' <summary>
    ''' This is written as an attribute on the ActionParameters element itself, not on each
    ''' parameter. One PageSectionID applies to the whole list.
    ''' </summary>
    Private pageSectionIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ActionParameter", Order:=0)>  _
    Public Property ActionParameter() As UIWidgetDataListChartCategoryShowPageActionParameter()
        Get
            Return Me.actionParameterField
        End Get
        Set
            ' As with other arrays here, only assigning a new array reference raises the event.
            ' Changing an element in place is silent.
            Me.actionParameterField = value
            Me.RaisePropertyChanged("ActionParameter")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageSectionID() As System.Guid
        Get
            Return Me.pageSectionIDField
        End Get
        Set
            ' The section Guid is always emitted as an attribute, even when the parameter array is
            ' Nothing and no ActionParameter children are written.
            Me.pageSectionIDField = value
            Me.RaisePropertyChanged("PageSectionID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListChartCategoryShowPageActionParameter
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This names the data list field whose value feeds the parameter. It serializes as a
    ''' DataListField child whose text is the held object's Value.
    ''' </summary>
    Private dataListFieldField As UIWidgetDataListLinkActionParameterDataListField
    
    ''' <summary>
    ''' This attribute pairs the data list field above with a target parameter. Because it is a
    ''' String, the attribute is left out of the XML while the value is Nothing.
    ''' </summary>
    Private parameterFieldIDField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataListField() As UIWidgetDataListLinkActionParameterDataListField
        Get
            Return Me.dataListFieldField
        End Get
        Set
            Me.dataListFieldField = value
            Me.RaisePropertyChanged("DataListField")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ParameterFieldID() As String
        Get
            Return Me.parameterFieldIDField
        End Get
        Set
            ' Setting ParameterFieldID does not validate that the DataListField child is set; both
            ' members are independent.
            Me.parameterFieldIDField = value
            Me.RaisePropertyChanged("ParameterFieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListLinkActionParameterDataListField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This is the text content of the element. It is the same shape as the field action context's
    ''' Value, but it is a separate type, so the two cannot be swapped.
    ''' </summary>
    Private valueField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            ' The value is stored first so that a handler reading Value during the event sees the
            ' new string.
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListListRenderStyle
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each LinkAction item here is an UIWidgetDataListActionType. The chart tooltip's LinkActions
    ''' property uses a different item type under the same element names, so the element names alone
    ''' do not identify the item type.
    ''' </summary>
    Private linkActionsField() As UIWidgetDataListActionType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("LinkAction", IsNullable:=false)>  _
    Public Property LinkActions() As UIWidgetDataListActionType()
        Get
            ' This returns the live array. Callers that resize or fill it bypass the change
            ' notification.
            Return Me.linkActionsField
        End Get
        Set
            ' Assigning Nothing also raises the event, and the LinkActions wrapper is then omitted
            ' from the next serialization.
            Me.linkActionsField = value
            Me.RaisePropertyChanged("LinkActions")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListActionType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This parallels the chart category action type but holds the list variant's descriptor, which
    ''' contains the list variant's parameter types.
    ''' </summary>
    Private showPageField As UIWidgetDataListShowPageActionDescriptor
    
    ''' <summary>
    ''' This is written as an attribute on the action element. As a String, it is absent from the
    ''' XML whenever it is Nothing.
    ''' </summary>
    Private linkFieldIDField As String
    
    ''' <summary>
    ''' This is independent of LinkFieldID: either may be set without the other, and each is written
    ''' as its own attribute only when not Nothing.
    ''' </summary>
    Private enabledFieldIDField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ShowPage() As UIWidgetDataListShowPageActionDescriptor
        Get
            Return Me.showPageField
        End Get
        Set
            Me.showPageField = value
            Me.RaisePropertyChanged("ShowPage")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LinkFieldID() As String
        Get
            Return Me.linkFieldIDField
        End Get
        Set
            ' Changing LinkFieldID notifies with the LinkFieldID name only. Listeners tracking
            ' EnabledFieldID are unaffected.
            Me.linkFieldIDField = value
            Me.RaisePropertyChanged("LinkFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property EnabledFieldID() As String
        Get
            Return Me.enabledFieldIDField
        End Get
        Set
            Me.enabledFieldIDField = value
            Me.RaisePropertyChanged("EnabledFieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListShowPageActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This is the same context type used by the tooltip and the chart category descriptor,
    ''' serialized first here because of Order 0.
    ''' </summary>
    Private actionContextField As UIWidgetDataListActionContext
    
    ''' <summary>
    ''' ActionParameters follows ActionContext because of Order 1. Its array is flattened into
    ''' repeated ActionParameter elements.
    ''' </summary>
    Private actionParametersField As UIWidgetDataListShowPageActionParameters
    
    ''' <summary>
    ''' PageID and TabID sit as attributes on this descriptor's element and are always written
    ''' because Guid cannot be Nothing.
    ''' </summary>
    Private pageIDField As System.Guid
    
    Private tabIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ActionContext() As UIWidgetDataListActionContext
        Get
            Return Me.actionContextField
        End Get
        Set
            Me.actionContextField = value
            Me.RaisePropertyChanged("ActionContext")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ActionParameters() As UIWidgetDataListShowPageActionParameters
        Get
            Return Me.actionParametersField
        End Get
        Set
            ' Replacing the parameter block notifies here, but later edits inside the block raise
            ' events only on the block itself, and only if this object's listeners also subscribe
            ' to it.
            Me.actionParametersField = value
            Me.RaisePropertyChanged("ActionParameters")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageID() As System.Guid
        Get
            Return Me.pageIDField
        End Get
        Set
            Me.pageIDField = value
            Me.RaisePropertyChanged("PageID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TabID() As System.Guid
        Get
            Return Me.tabIDField
        End Get
        Set
            Me.tabIDField = value
            Me.RaisePropertyChanged("TabID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListShowPageActionParameters
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The array is flattened, with each entry written as a direct ActionParameter child in the
    ''' order of the array, so index 0 is serialized first.
    ''' </summary>
    Private actionParameterField() As UIWidgetDataListShowPageActionParameter
    
    ''' <summary>
    ''' This is one section Guid for the whole parameter list, written as an attribute on this
    ''' element.
    ''' </summary>
    Private pageSectionIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ActionParameter", Order:=0)>  _
    Public Property ActionParameter() As UIWidgetDataListShowPageActionParameter()
        Get
            Return Me.actionParameterField
        End Get
        Set
            ' The array reference is stored without copying. Two descriptors assigned the same
            ' array share its entries.
            Me.actionParameterField = value
            Me.RaisePropertyChanged("ActionParameter")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageSectionID() As System.Guid
        Get
            Return Me.pageSectionIDField
        End Get
        Set
            Me.pageSectionIDField = value
            Me.RaisePropertyChanged("PageSectionID")
        End Set
    End Property
    
    ''' <summary>
    ''' Handlers attached here hear only about ActionParameter and PageSectionID being reassigned,
    ''' not about edits inside individual parameters.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The event args are created fresh on each call, carrying only the property name and no old or
    ''' new value.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
