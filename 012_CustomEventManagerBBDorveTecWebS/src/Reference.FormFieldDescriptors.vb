' Defines the data classes that describe options for file fields, HTML fields and simple data list
' fields, and that XmlSerializer reads from and writes to XML, with every class typed in one
' shared XML namespace. Each class keeps its values in private backing fields behind properties.
' Each property's attributes decide whether its value becomes an XML attribute, a child element or
' a wrapped list, and where it falls in the element sequence. The types nest: a file descriptor
' points at catalog implementations that carry parameter lists, and an HTML descriptor holds a
' toolbar whose added items can carry a simple data list descriptor. Every setter stores the value
' and then raises PropertyChanged through a RaisePropertyChanged method, so the serializer's own
' assignments during a read notify subscribers just as code assignments do.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class FormFieldFileDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds either an FNCatalogImplementation or a CLRCatalogImplementation. On write, the runtime
    ''' type picks the element name, FNFileDownload or CLRFileDownload. On read, the element name
    ''' found decides which type is created. An object of any other type fails when serialized, and
    ''' Nothing writes no element at all.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' Typed as the parameterized subclass, so the encrypt element can carry ParameterFields,
    ''' unlike the plain catalog entries that Item accepts.
    ''' </summary>
    Private fNFileEncryptField As FNCatalogImplementationWithParameters
    
    ''' <summary>
    ''' Plain string attributes with no default are left out of the XML when they are Nothing, and
    ''' they read back as Nothing when absent.
    ''' </summary>
    Private fileNameFieldIDField As String
    
    Private fileChangedFieldIDField As String
    
    ''' <summary>
    ''' This initializer must match the DefaultValue(true) on ShowProgressUI. XmlSerializer skips
    ''' the attribute when the value equals that default, and a later read restores True only
    ''' because a new instance already starts at True.
    ''' </summary>
    Private showProgressUIField As Boolean = True
    
    ''' <summary>
    ''' Same pairing as above: OnSave here and in the DefaultValue on UploadType keep an omitted
    ''' attribute reading back as OnSave. If the two disagree, an unset value would change on a
    ''' round trip.
    ''' </summary>
    Private uploadTypeField As FileFieldUploadType = FileFieldUploadType.OnSave
    
    ''' <summary>
    ''' Shared by every property of this class. Handlers get the property name as a string, so
    ''' renaming a property changes what subscribers receive.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("FNFileDownload", GetType(FNCatalogImplementation), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("CLRFileDownload", GetType(CLRCatalogImplementation), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' The value is stored before the event is raised, so a handler that reads Item already
            ' sees the new object. The event fires on every assignment, including one that repeats
            ' the current value.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FNFileEncrypt() As FNCatalogImplementationWithParameters
        Get
            Return Me.fNFileEncryptField
        End Get
        Set
            ' This element carries Order 1, after the Item choice at Order 0. Once any element
            ' member of a class has an Order, XmlSerializer requires all of them to have one, so a
            ' new element property needs an Order too.
            Me.fNFileEncryptField = value
            Me.RaisePropertyChanged("FNFileEncrypt")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FileNameFieldID() As String
        Get
            Return Me.fileNameFieldIDField
        End Get
        Set
            ' A value written here becomes the FileNameFieldID attribute on the descriptor's own
            ' element.
            Me.fileNameFieldIDField = value
            Me.RaisePropertyChanged("FileNameFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FileChangedFieldID() As String
        Get
            Return Me.fileChangedFieldIDField
        End Get
        Set
            Me.fileChangedFieldIDField = value
            Me.RaisePropertyChanged("FileChangedFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property ShowProgressUI() As Boolean
        Get
            Return Me.showProgressUIField
        End Get
        Set
            Me.showProgressUIField = value
            Me.RaisePropertyChanged("ShowProgressUI")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(FileFieldUploadType.OnSave)>  _
    Public Property UploadType() As FileFieldUploadType
        Get
            Return Me.uploadTypeField
        End Get
        Set
            Me.uploadTypeField = value
            Me.RaisePropertyChanged("UploadType")
        End Set
    End Property
    
    ''' <summary>
    ''' Raises PropertyChanged for the named property. Every setter in this class calls it after
    ''' storing its field, so the name passed must match the property's name exactly.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' PropertyChangedEvent is the hidden delegate field that Visual Basic declares for the
        ' event. Copying it to a local means a handler removed on another thread between the test
        ' and the call cannot leave a Nothing delegate to invoke.
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' This reads as Not (handler Is Nothing), because Not binds more loosely than Is. When
        ' nobody has subscribed, the method does nothing.
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class CLRCatalogImplementation
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The five grant arrays are written in the fixed order Execute, Select, Update, Insert, Delete
    ''' (Order 0 to 4). Each list is a wrapper element named after its property, holding one child
    ''' per string (for example, GrantExecute elements inside GrantExecuteList).
    ''' </summary>
    Private grantExecuteListField() As String
    
    Private grantSelectListField() As String
    
    Private grantUpdateListField() As String
    
    Private grantInsertListField() As String
    
    Private grantDeleteListField() As String
    
    ''' <summary>
    ''' Order 5 places the static parameter block after all five grant lists. Its content is a
    ''' ParameterValueObjectList, which wraps Param entries.
    ''' </summary>
    Private staticParametersField As ParameterValueObjectList
    
    ''' <summary>
    ''' AssemblyName and ClassName are plain attributes with no default, so each is written only
    ''' when it is not Nothing.
    ''' </summary>
    Private assemblyNameField As String
    
    Private classNameField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("GrantExecute", IsNullable:=false)>  _
    Public Property GrantExecuteList() As String()
        Get
            Return Me.grantExecuteListField
        End Get
        Set
            ' Only replacing the whole array raises the event. Changing an element of the array
            ' returned by the getter notifies no one.
            Me.grantExecuteListField = value
            Me.RaisePropertyChanged("GrantExecuteList")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("GrantSelect", IsNullable:=false)>  _
    Public Property GrantSelectList() As String()
        Get
            Return Me.grantSelectListField
        End Get
        Set
            Me.grantSelectListField = value
            Me.RaisePropertyChanged("GrantSelectList")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("GrantUpdate", IsNullable:=false)>  _
    Public Property GrantUpdateList() As String()
        Get
            Return Me.grantUpdateListField
        End Get
        Set
            Me.grantUpdateListField = value
            Me.RaisePropertyChanged("GrantUpdateList")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("GrantInsert", IsNullable:=false)>  _
    Public Property GrantInsertList() As String()
        Get
            Return Me.grantInsertListField
        End Get
        Set
            Me.grantInsertListField = value
            Me.RaisePropertyChanged("GrantInsertList")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute("GrantDelete", IsNullable:=false)>  _
    Public Property GrantDeleteList() As String()
        Get
            Return Me.grantDeleteListField
        End Get
        Set
            Me.grantDeleteListField = value
            Me.RaisePropertyChanged("GrantDeleteList")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property StaticParameters() As ParameterValueObjectList
        Get
            Return Me.staticParametersField
        End Get
        Set
            Me.staticParametersField = value
            Me.RaisePropertyChanged("StaticParameters")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AssemblyName() As String
        Get
            Return Me.assemblyNameField
        End Get
        Set
            Me.assemblyNameField = value
            Me.RaisePropertyChanged("AssemblyName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ClassName() As String
        Get
            Return Me.classNameField
        End Get
        Set
            Me.classNameField = value
            Me.RaisePropertyChanged("ClassName")
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as in FormFieldFileDescriptor: the event field is copied to a local before the
    ''' null test so the invoked delegate cannot become Nothing midway. Each class declares its own
    ''' event, so subscribers attach per instance and per class.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class ParameterValueObjectList
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Serialized as a ParameterList wrapper holding one Param element per ParameterValue. The same
    ''' ParameterValue type also backs Params on FormFieldSimpleDataListDescriptor.
    ''' </summary>
    Private parameterListField() As ParameterValue
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Param", IsNullable:=false)>  _
    Public Property ParameterList() As ParameterValue()
        Get
            Return Me.parameterListField
        End Get
        Set
            ' Assigning a new array is the only change that raises ParameterList. Editing a
            ' ParameterValue inside it raises that item's own event instead.
            Me.parameterListField = value
            Me.RaisePropertyChanged("ParameterList")
        End Set
    End Property
    
    ''' <summary>
    ''' Raises this list's PropertyChanged for the given name when at least one handler is attached.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class ParameterValue
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as a child Value element, while the ID below is an attribute, so one parameter looks
    ''' like a Param element with an ID attribute and a Value child.
    ''' </summary>
    Private valueField As String
    
    ''' <summary>
    ''' Plain string attribute; when it is Nothing, the Param element is written without an ID.
    ''' </summary>
    Private idField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            ' The lowercase value on the right is the setter's implicit argument, not the Value
            ' property. Visual Basic is case-insensitive, but inside a setter the name resolves to
            ' the incoming argument.
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    ''' <summary>
    ''' Notifies handlers of this single parameter. The containing list raises nothing when an
    ''' item's Value or ID changes.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FNCatalogImplementationWithParameters))>  _
Partial Public Class FNCatalogImplementation
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' XmlInclude on this class lets a FNCatalogImplementationWithParameters sit in a property
    ''' typed as this base class. The serializer then marks it with xsi:type so a read rebuilds the
    ''' subclass.
    ''' </summary>
    Private createFunctionSQLField As String
    
    ''' <summary>
    ''' Written as the FNName attribute, while CreateFunctionSQL above is a child element, so
    ''' multi-line SQL text stays in element content.
    ''' </summary>
    Private fNNameField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CreateFunctionSQL() As String
        Get
            Return Me.createFunctionSQLField
        End Get
        Set
            ' Stores the SQL text as given; nothing here checks or parses it.
            Me.createFunctionSQLField = value
            Me.RaisePropertyChanged("CreateFunctionSQL")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FNName() As String
        Get
            Return Me.fNNameField
        End Get
        Set
            Me.fNNameField = value
            Me.RaisePropertyChanged("FNName")
        End Set
    End Property
    
    ''' <summary>
    ''' Declared Protected so the parameterized subclass can raise notifications through this
    ''' class's event rather than declaring its own.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class FNCatalogImplementationWithParameters
    Inherits FNCatalogImplementation
    
    ''' <summary>
    ''' This subclass declares no event or RaisePropertyChanged of its own, so ParameterFields
    ''' changes reach handlers attached to the inherited PropertyChanged event.
    ''' </summary>
    Private parameterFieldsField() As FNCatalogImplementationParameter
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ParameterField", IsNullable:=false)>  _
    Public Property ParameterFields() As FNCatalogImplementationParameter()
        Get
            Return Me.parameterFieldsField
        End Get
        Set
            Me.parameterFieldsField = value
            ' Calls the inherited Protected RaisePropertyChanged, so subscribers see the name
            ' ParameterFields on the same event as CreateFunctionSQL and FNName.
            Me.RaisePropertyChanged("ParameterFields")
        End Set
    End Property
    
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class FNCatalogImplementationParameter
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A parameter entry holds only this FieldID attribute. Each entry becomes a ParameterField
    ''' element inside the ParameterFields wrapper of its owner.
    ''' </summary>
    Private fieldIDField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FieldID() As String
        Get
            Return Me.fieldIDField
        End Get
        Set
            Me.fieldIDField = value
            Me.RaisePropertyChanged("FieldID")
        End Set
    End Property
    
    ''' <summary>
    ''' Notifies handlers of a FieldID change on this one entry.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class FormFieldHtmlDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The toolbar is an optional child element; when it is Nothing, no Toolbar element is written.
    ''' </summary>
    Private toolbarField As HtmlToolbarDescriptor
    
    Private plainTextFieldIDField As String
    
    ''' <summary>
    ''' This False initializer must match the DefaultValue(false) on AllowImages, because a False
    ''' value is never written and so can only come back from this starting value.
    ''' </summary>
    Private allowImagesField As Boolean = false
    
    ''' <summary>
    ''' Basic here and in the DefaultValue on EditorType are what let an omitted EditorType
    ''' attribute read back as Basic.
    ''' </summary>
    Private editorTypeField As HtmlEditorType = HtmlEditorType.Basic
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Toolbar() As HtmlToolbarDescriptor
        Get
            Return Me.toolbarField
        End Get
        Set
            Me.toolbarField = value
            Me.RaisePropertyChanged("Toolbar")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PlainTextFieldID() As String
        Get
            Return Me.plainTextFieldIDField
        End Get
        Set
            Me.plainTextFieldIDField = value
            Me.RaisePropertyChanged("PlainTextFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AllowImages() As Boolean
        Get
            Return Me.allowImagesField
        End Get
        Set
            ' Raises AllowImages even when the stored flag already had this value.
            Me.allowImagesField = value
            Me.RaisePropertyChanged("AllowImages")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(HtmlEditorType.Basic)>  _
    Public Property EditorType() As HtmlEditorType
        Get
            Return Me.editorTypeField
        End Get
        Set
            Me.editorTypeField = value
            Me.RaisePropertyChanged("EditorType")
        End Set
    End Property
    
    ''' <summary>
    ''' Same handler-copy pattern as the other classes, raising this HTML descriptor's own event.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class HtmlToolbarDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' AddItems and RemoveItems both name their entries Item, but each list has its own wrapper
    ''' element (Order 0 then 1), so the reader can tell which element type to create.
    ''' </summary>
    Private addItemsField() As HtmlToolbarAddItemDescriptor
    
    ''' <summary>
    ''' Holds entries of a separate type from the add list; the serializer picks that type from the
    ''' RemoveItems wrapper, not from the Item name.
    ''' </summary>
    Private removeItemsField() As HtmlToolbarRemoveItemDescriptor
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)>  _
    Public Property AddItems() As HtmlToolbarAddItemDescriptor()
        Get
            Return Me.addItemsField
        End Get
        Set
            Me.addItemsField = value
            Me.RaisePropertyChanged("AddItems")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)>  _
    Public Property RemoveItems() As HtmlToolbarRemoveItemDescriptor()
        Get
            Return Me.removeItemsField
        End Get
        Set
            Me.removeItemsField = value
            Me.RaisePropertyChanged("RemoveItems")
        End Set
    End Property
    
    ''' <summary>
    ''' Raises only when the toolbar's arrays are replaced, not when entries inside them change.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class HtmlToolbarAddItemDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A choice between two list descriptors: SimpleDataList maps to
    ''' FormFieldSimpleDataListDescriptor and ValueList to FormFieldSimpleValueListDescriptor. The
    ''' runtime type decides the element name on write, and any other type fails at serialization.
    ''' </summary>
    Private itemField As Object
    
    Private idField As String
    
    ''' <summary>
    ''' Row and Sequence are Integer attributes with no DefaultValue, so both are always written and
    ''' come out as 0 when never set.
    ''' </summary>
    Private rowField As Integer
    
    Private sequenceField As Integer
    
    Private captionField As String
    
    Private actionIDField As String
    
    ''' <summary>
    ''' The initializer and the DefaultValue on CaptionResourceKey hold the same value, so an unset
    ''' key is not written and reads back unchanged.
    ''' </summary>
    Private captionResourceKeyField As String = ""
    
    ''' <summary>
    ''' False here pairs with DefaultValue(false) on PrependSeparator; only a True value appears in
    ''' the XML.
    ''' </summary>
    Private prependSeparatorField As Boolean = false
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("SimpleDataList", GetType(FormFieldSimpleDataListDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ValueList", GetType(FormFieldSimpleValueListDescriptor), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As String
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
    Public Property Row() As Integer
        Get
            Return Me.rowField
        End Get
        Set
            ' Values are stored as given, with no range check; negative or repeated Row and
            ' Sequence numbers pass through unchanged.
            Me.rowField = value
            Me.RaisePropertyChanged("Row")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Sequence() As Integer
        Get
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
            Me.RaisePropertyChanged("Sequence")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ActionID() As String
        Get
            Return Me.actionIDField
        End Get
        Set
            Me.actionIDField = value
            Me.RaisePropertyChanged("ActionID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property CaptionResourceKey() As String
        Get
            Return Me.captionResourceKeyField
        End Get
        Set
            Me.captionResourceKeyField = value
            Me.RaisePropertyChanged("CaptionResourceKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property PrependSeparator() As Boolean
        Get
            Return Me.prependSeparatorField
        End Get
        Set
            Me.prependSeparatorField = value
            Me.RaisePropertyChanged("PrependSeparator")
        End Set
    End Property
    
    ''' <summary>
    ''' Notifies handlers of this toolbar item; the owning HtmlToolbarDescriptor does not forward
    ''' these changes.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class FormFieldSimpleDataListDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Params, AddDataForms and SearchList are the three child elements, in Order 0, 1 and 2.
    ''' Params reuses ParameterValue, so each entry is a Param element with an ID attribute and a
    ''' Value child.
    ''' </summary>
    Private paramsField() As ParameterValue
    
    ''' <summary>
    ''' Each entry becomes an AddDataForm element inside the AddDataForms wrapper.
    ''' </summary>
    Private addDataFormsField() As ListAddDataForm
    
    ''' <summary>
    ''' An optional single child element, written after both lists.
    ''' </summary>
    Private searchListField As SimpleListSearchListDescriptor
    
    ''' <summary>
    ''' System.Guid is a value type with no DefaultValue here, so this attribute is always written,
    ''' even when never assigned.
    ''' </summary>
    Private simpleDataListIDField As System.Guid
    
    Private blankValueCaptionField As String
    
    ''' <summary>
    ''' All three Boolean flags start False and carry DefaultValue(false), so each appears in the
    ''' XML only when True. Changing one initializer without its attribute would flip an unset flag
    ''' after a round trip.
    ''' </summary>
    Private allowItemsNotInDataSourceField As Boolean = false
    
    Private showDescriptionField As Boolean = false
    
    Private enableTypeAheadField As Boolean = false
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Param", IsNullable:=false)>  _
    Public Property Params() As ParameterValue()
        Get
            Return Me.paramsField
        End Get
        Set
            Me.paramsField = value
            Me.RaisePropertyChanged("Params")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AddDataForm", IsNullable:=false)>  _
    Public Property AddDataForms() As ListAddDataForm()
        Get
            Return Me.addDataFormsField
        End Get
        Set
            Me.addDataFormsField = value
            Me.RaisePropertyChanged("AddDataForms")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property SearchList() As SimpleListSearchListDescriptor
        Get
            Return Me.searchListField
        End Get
        Set
            Me.searchListField = value
            Me.RaisePropertyChanged("SearchList")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BlankValueCaption() As String
        Get
            ' BlankValueCaption is left out of the XML when it is Nothing.
            Return Me.blankValueCaptionField
        End Get
        Set
            Me.blankValueCaptionField = value
            Me.RaisePropertyChanged("BlankValueCaption")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AllowItemsNotInDataSource() As Boolean
        Get
            Return Me.allowItemsNotInDataSourceField
        End Get
        Set
            ' The attributes on this property are listed in the reverse order of its neighbours;
            ' attribute order has no effect on serialization.
            Me.allowItemsNotInDataSourceField = value
            Me.RaisePropertyChanged("AllowItemsNotInDataSource")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ShowDescription() As Boolean
        Get
            Return Me.showDescriptionField
        End Get
        Set
            Me.showDescriptionField = value
            Me.RaisePropertyChanged("ShowDescription")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property EnableTypeAhead() As Boolean
        Get
            Return Me.enableTypeAheadField
        End Get
        Set
            Me.enableTypeAheadField = value
            Me.RaisePropertyChanged("EnableTypeAhead")
        End Set
    End Property
    
    ''' <summary>
    ''' Raises this data list descriptor's event. The toolbar item that holds it in Item raises
    ''' nothing when these properties change.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
