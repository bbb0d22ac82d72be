' These classes map XML catalog specs to objects through XmlSerializer. Each public property reads
' and writes one XML element, attribute or text node. The attributes on the property set the
' element name, its namespace and the order it is written in. Every setter stores the value and
' then raises PropertyChanged with the property's name. The three spec classes take
' RaisePropertyChanged from their base class, and the other classes declare the event themselves.
' EditDataFormTemplateSpec holds one SPEditDataForm or CLRCatalogImplementation, and its duplicate
' check is an EditFormDuplicateRecordCheckType, one of three subclasses of
' DuplicateRecordCheckType.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_relationshipmap"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class RelationshipMapDataListFieldActionContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the element's character content, not a child element or an attribute.
    ''' </summary>
    Private valueField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            ' XmlTextAttribute makes the whole class serialize as one element whose text is this
            ' string. Setting Value to Edit gives that element the content Edit and no children.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
            ' The notification fires on every assignment, even when the new value equals the old
            ' one, so handlers must tolerate repeated events.
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    ''' <summary>
    ''' Declared here because this class derives straight from Object and has no base class to
    ''' supply the event for INotifyPropertyChanged.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' With no handler attached, RaiseEvent does nothing, so no null check is needed. Each call
        ' builds a new PropertyChangedEventArgs that carries the name passed in.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_businessprocess"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class BusinessProcessSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' First element of the spec (Order 0). Any reordering of the Order values changes the element
    ''' sequence in the written XML.
    ''' </summary>
    Private processorComponentField As CLRCatalogImplementation
    
    ''' <summary>
    ''' FormMetaData is read and written in bb_dorvetec_commontypes, not in this type's
    ''' bb_dorvetec_businessprocess namespace. A FormMetaData element in the business-process
    ''' namespace is not bound.
    ''' </summary>
    Private formMetaDataField As FormMetaData
    
    ''' <summary>
    ''' Third element (Order 2), written after FormMetaData. It holds the list of output views that
    ''' the process declares.
    ''' </summary>
    Private businessProcessOutputHeaderField As BusinessProcessOutputHeader
    
    ''' <summary>
    ''' Written as a plain unqualified attribute. If the value is Nothing, the attribute is left
    ''' out.
    ''' </summary>
    Private recordTypeField As String
    
    Private parameterTableNameField As String
    
    ''' <summary>
    ''' The initializer must match DefaultValue(false). XmlSerializer omits the attribute when the
    ''' value equals the default and does not assign a value when the attribute is absent, so the
    ''' initializer is what restores false on read.
    ''' </summary>
    Private allowSimultaneousExecutionField As Boolean = false
    
    Private generatesOutputField As Boolean = false
    
    Private allowOutputTableRemovalField As Boolean = false
    
    ''' <summary>
    ''' Kept equal to DefaultValue("NAME") for round trips. A value of NAME is not written, and a
    ''' document without the attribute reads back as NAME. Setting Nothing also omits the attribute,
    ''' so it reads back as NAME, not Nothing.
    ''' </summary>
    Private parameterLabelFieldField As String = "NAME"
    
    Private lookaheadFunctionNameField As String
    
    Private securityUIFolderField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ProcessorComponent() As CLRCatalogImplementation
        Get
            Return Me.processorComponentField
        End Get
        Set
            Me.processorComponentField = value
            ' RaisePropertyChanged is not declared in this class. It comes from the base class,
            ' which also owns the PropertyChanged event for this type.
            Me.RaisePropertyChanged("ProcessorComponent")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=1)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property BusinessProcessOutputHeader() As BusinessProcessOutputHeader
        Get
            ' Nothing here means no BusinessProcessOutputHeader element is written. Reading a
            ' document without it leaves the property Nothing.
            Return Me.businessProcessOutputHeaderField
        End Get
        Set
            Me.businessProcessOutputHeaderField = value
            Me.RaisePropertyChanged("BusinessProcessOutputHeader")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordType() As String
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
            Me.RaisePropertyChanged("RecordType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ParameterTableName() As String
        Get
            ' The string is carried through as is, with no check that it is not empty.
            Return Me.parameterTableNameField
        End Get
        Set
            Me.parameterTableNameField = value
            Me.RaisePropertyChanged("ParameterTableName")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AllowSimultaneousExecution() As Boolean
        Get
            Return Me.allowSimultaneousExecutionField
        End Get
        Set
            ' Both true and false pass through here. Only true ends up as an attribute in the
            ' output, because false equals the declared default.
            Me.allowSimultaneousExecutionField = value
            Me.RaisePropertyChanged("AllowSimultaneousExecution")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GeneratesOutput() As Boolean
        Get
            Return Me.generatesOutputField
        End Get
        Set
            Me.generatesOutputField = value
            Me.RaisePropertyChanged("GeneratesOutput")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AllowOutputTableRemoval() As Boolean
        Get
            Return Me.allowOutputTableRemovalField
        End Get
        Set
            ' Same default rule as the other Boolean attributes: false is omitted on write and
            ' comes back from the field initializer on read.
            Me.allowOutputTableRemovalField = value
            Me.RaisePropertyChanged("AllowOutputTableRemoval")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute("NAME"),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ParameterLabelField() As String
        Get
            Return Me.parameterLabelFieldField
        End Get
        Set
            Me.parameterLabelFieldField = value
            Me.RaisePropertyChanged("ParameterLabelField")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LookaheadFunctionName() As String
        Get
            ' Unqualified attribute with no default. Nothing omits it, and a missing attribute
            ' leaves the field Nothing.
            Return Me.lookaheadFunctionNameField
        End Get
        Set
            Me.lookaheadFunctionNameField = value
            Me.RaisePropertyChanged("LookaheadFunctionName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")>  _
    Public Property SecurityUIFolder() As String
        Get
            ' SecurityUIFolder is a namespace-qualified attribute in bb_dorvetec_commontypes. An
            ' unprefixed SecurityUIFolder attribute in the input has no namespace, so it is
            ' not matched and the property stays Nothing.
            Return Me.securityUIFolderField
        End Get
        Set
            Me.securityUIFolderField = value
            Me.RaisePropertyChanged("SecurityUIFolder")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_businessprocess"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class BusinessProcessOutputHeader
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the parsed output views. Nothing when the wrapper element is absent, and an empty
    ''' array when the wrapper is present with no children.
    ''' </summary>
    Private outputQueryViewListField() As OutputQueryView
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property OutputQueryViewList() As OutputQueryView()
        Get
            ' XmlArrayAttribute writes a wrapper element named OutputQueryViewList, with one
            ' OutputQueryView child per entry. Because IsNullable is false, an entry that is
            ' Nothing has no xsi:nil form.
            Return Me.outputQueryViewListField
        End Get
        Set
            ' The caller's array reference is stored directly. Later changes to its elements
            ' happen without any PropertyChanged notification.
            Me.outputQueryViewListField = value
            Me.RaisePropertyChanged("OutputQueryViewList")
        End Set
    End Property
    
    ''' <summary>
    ''' Declared here because this class derives from Object. PropertyChanged is how it satisfies
    ''' INotifyPropertyChanged.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_businessprocess"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class OutputQueryView
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Column names for the view, kept in document order.
    ''' </summary>
    Private fieldListField() As String
    
    Private outputViewMetaTagField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property FieldList() As String()
        Get
            ' The item name Field overrides the default item name. For example, {"A","B"} is
            ' written as a FieldList element holding two Field children whose texts are A and B.
            Return Me.fieldListField
        End Get
        Set
            Me.fieldListField = value
            Me.RaisePropertyChanged("FieldList")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property OutputViewMetaTag() As String
        Get
            ' A plain attribute on the OutputQueryView element, not a child element.
            Return Me.outputViewMetaTagField
        End Get
        Set
            Me.outputViewMetaTagField = value
            Me.RaisePropertyChanged("OutputViewMetaTag")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webdashboardpage"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class WebDashboardPageSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Opaque settings bytes. The class never reads their contents.
    ''' </summary>
    Private sharedSettingsField() As Byte
    
    Private contextRecordTypeField As String
    
    ''' <summary>
    ''' A Guid is a value type with no DefaultValue here, so the attribute is always written, even
    ''' if the property was never set.
    ''' </summary>
    Private contextRecordSearchListIDField As System.Guid
    
    Private pageNameField As String
    
    Private pageTitleField As String
    
    ''' <summary>
    ''' Same rule as ContextRecordSearchListID: the attribute is always written in Guid text form.
    ''' </summary>
    Private layoutIDField As System.Guid
    
    Private folderPathField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=0)>  _
    Public Property SharedSettings() As Byte()
        Get
            ' DataType base64Binary makes the bytes travel as base64 text. For example, the bytes
            ' 1, 2, 3 become AQID, and reading decodes them back into a new array.
            Return Me.sharedSettingsField
        End Get
        Set
            ' The byte array is stored by reference, so changing its bytes later raises no
            ' notification.
            Me.sharedSettingsField = value
            Me.RaisePropertyChanged("SharedSettings")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ContextRecordSearchListID() As System.Guid
        Get
            Return Me.contextRecordSearchListIDField
        End Get
        Set
            Me.contextRecordSearchListIDField = value
            Me.RaisePropertyChanged("ContextRecordSearchListID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageName() As String
        Get
            Return Me.pageNameField
        End Get
        Set
            Me.pageNameField = value
            Me.RaisePropertyChanged("PageName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageTitle() As String
        Get
            Return Me.pageTitleField
        End Get
        Set
            Me.pageTitleField = value
            Me.RaisePropertyChanged("PageTitle")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LayoutID() As System.Guid
        Get
            Return Me.layoutIDField
        End Get
        Set
            Me.layoutIDField = value
            Me.RaisePropertyChanged("LayoutID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FolderPath() As String
        Get
            Return Me.folderPathField
        End Get
        Set
            Me.folderPathField = value
            Me.RaisePropertyChanged("FolderPath")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_editdataformtemplate"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class EditDataFormTemplateSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' First element (Order 0). The same identifier type is used again for DataFormPostAction under
    ''' a different namespace.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    ''' <summary>
    ''' Typed as Object because it holds one of two types. Which one it holds depends on the element
    ''' name that was read.
    ''' </summary>
    Private itemField As Object
    
    Private formMetaDataField As FormMetaData
    
    ''' <summary>
    ''' Declared as the edit-form subclass, not the shared base. The DuplicateRecordCheck element
    ''' therefore needs no xsi:type to be read as EditFormDuplicateRecordCheckType.
    ''' </summary>
    Private duplicateRecordCheckField As EditFormDuplicateRecordCheckType
    
    ''' <summary>
    ''' AlterExistingPages is qualified by bb_dorvetec_pagedefinition, and FormMetaData,
    ''' DataFormExtension and DataFormPostAction by bb_dorvetec_commontypes. The remaining elements
    ''' use this type's namespace. An element in the wrong namespace is not bound and leaves the
    ''' property Nothing.
    ''' </summary>
    Private alterExistingPagesField As AlterExistingPagesDescriptor
    
    ''' <summary>
    ''' An extension spec read from the common-types namespace, as the summary on the neighbouring
    ''' field says.
    ''' </summary>
    Private dataFormExtensionField As DataFormExtension
    
    Private dataFormPostActionField As ComponentIdentifier
    
    Private recordTypeField As String
    
    ''' <summary>
    ''' Always written, like the other Guid attributes, because it has no default to compare
    ''' against.
    ''' </summary>
    Private dataFormInstanceIDField As System.Guid
    
    ''' <summary>
    ''' Starts true to match DefaultValue(true). True is not written, false is written as false, and
    ''' a missing attribute reads back as true.
    ''' </summary>
    Private hasIDField As Boolean = true
    
    Private securityUIFolderField As String
    
    ''' <summary>
    ''' Same pattern as hasIDField: the true initializer and DefaultValue(true) must stay in step,
    ''' or missing attributes would read back with the wrong value.
    ''' </summary>
    Private securityUIDisplayFeatureField As Boolean = true
    
    ''' <summary>
    ''' The initializer equals DefaultValue(""), so an empty key is not written and an absent
    ''' attribute reads back empty. Nothing is also omitted, so it comes back as an empty string.
    ''' </summary>
    Private helpKeyField As String = ""
    
    ''' <summary>
    ''' Defaults to false and is omitted when false. Only a true value appears in the XML.
    ''' </summary>
    Private bPSecurityRecordIDIsParameterSetIDField As Boolean = false
    
    ''' <summary>
    ''' Guid attribute with no default, so it is written on every save.
    ''' </summary>
    Private ownerIDMapperIDField As System.Guid
    
    ''' <summary>
    ''' FormHeader and FormHeaderResourceKey follow the empty-string default rule of helpKeyField.
    ''' An unset value never reaches the output.
    ''' </summary>
    Private formHeaderField As String = ""
    
    Private formHeaderResourceKeyField As String = ""
    
    ''' <summary>
    ''' Omitted when false. A document that leaves it out gets false from the initializer.
    ''' </summary>
    Private noSecurityRequiredField As Boolean = false
    
    ''' <summary>
    ''' Same empty-string default handling as the header fields above.
    ''' </summary>
    Private nameUIOverrideField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            ' Order 0. The ResourceFile element must come before the SPDataForm or CLRDataForm
            ' element when written.
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            Me.RaisePropertyChanged("ResourceFile")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("SPDataForm", GetType(SPEditDataForm), Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("CLRDataForm", GetType(CLRCatalogImplementation), Order:=1)>  _
    Public Property Item() As Object
        Get
            ' Reading an SPDataForm element produces an SPEditDataForm, and reading a CLRDataForm
            ' element produces a CLRCatalogImplementation. On write, the runtime type picks the
            ' element name. Any other type makes serialization throw InvalidOperationException,
            ' and Nothing writes no element.
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=2)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property DuplicateRecordCheck() As EditFormDuplicateRecordCheckType
        Get
            ' Fourth element (Order 3), in this type's own namespace. Nothing leaves the element
            ' out.
            Return Me.duplicateRecordCheckField
        End Get
        Set
            Me.duplicateRecordCheckField = value
            Me.RaisePropertyChanged("DuplicateRecordCheck")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_pagedefinition", Order:=4)>  _
    Public Property AlterExistingPages() As AlterExistingPagesDescriptor
        Get
            ' The only element here taken from the page-definition namespace. Its Order of 4
            ' places it between DuplicateRecordCheck and DataFormExtension.
            Return Me.alterExistingPagesField
        End Get
        Set
            Me.alterExistingPagesField = value
            Me.RaisePropertyChanged("AlterExistingPages")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=5)>  _
    Public Property DataFormExtension() As DataFormExtension
        Get
            Return Me.dataFormExtensionField
        End Get
        Set
            Me.dataFormExtensionField = value
            Me.RaisePropertyChanged("DataFormExtension")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=6)>  _
    Public Property DataFormPostAction() As ComponentIdentifier
        Get
            ' Last element (Order 6). It shares ComponentIdentifier with ResourceFile, but it is a
            ' separate element in the common-types namespace.
            Return Me.dataFormPostActionField
        End Get
        Set
            Me.dataFormPostActionField = value
            Me.RaisePropertyChanged("DataFormPostAction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordType() As String
        Get
            ' Unqualified attribute. Nothing leaves it out of the output.
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
            Me.RaisePropertyChanged("RecordType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataFormInstanceID() As System.Guid
        Get
            ' Guid attribute with no default. It is written even when the property was never
            ' assigned.
            Return Me.dataFormInstanceIDField
        End Get
        Set
            Me.dataFormInstanceIDField = value
            Me.RaisePropertyChanged("DataFormInstanceID")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(true),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HasID() As Boolean
        Get
            Return Me.hasIDField
        End Get
        Set
            Me.hasIDField = value
            ' The change notification is raised for false as well, even though the serialized form
            ' only differs when the value is false.
            Me.RaisePropertyChanged("HasID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")>  _
    Public Property SecurityUIFolder() As String
        Get
            ' This attribute has the same qualified form as in BusinessProcessSpec and must
            ' carry the bb_dorvetec_commontypes namespace to be read.
            Return Me.securityUIFolderField
        End Get
        Set
            Me.securityUIFolderField = value
            Me.RaisePropertyChanged("SecurityUIFolder")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property SecurityUIDisplayFeature() As Boolean
        Get
            Return Me.securityUIDisplayFeatureField
        End Get
        Set
            ' As with HasID, true is the unwritten default and only false shows up as an
            ' attribute.
            Me.securityUIDisplayFeatureField = value
            Me.RaisePropertyChanged("SecurityUIDisplayFeature")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HelpKey() As String
        Get
            Return Me.helpKeyField
        End Get
        Set
            Me.helpKeyField = value
            Me.RaisePropertyChanged("HelpKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BPSecurityRecordIDIsParameterSetID() As Boolean
        Get
            Return Me.bPSecurityRecordIDIsParameterSetIDField
        End Get
        Set
            ' A true value is the only case that writes this attribute.
            Me.bPSecurityRecordIDIsParameterSetIDField = value
            Me.RaisePropertyChanged("BPSecurityRecordIDIsParameterSetID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property OwnerIDMapperID() As System.Guid
        Get
            Return Me.ownerIDMapperIDField
        End Get
        Set
            ' The value is stored and written as is. The class does not compare it with
            ' DataFormInstanceID or any other ID.
            Me.ownerIDMapperIDField = value
            Me.RaisePropertyChanged("OwnerIDMapperID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FormHeader() As String
        Get
            Return Me.formHeaderField
        End Get
        Set
            Me.formHeaderField = value
            Me.RaisePropertyChanged("FormHeader")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FormHeaderResourceKey() As String
        Get
            Return Me.formHeaderResourceKeyField
        End Get
        Set
            ' The resource key and FormHeader are separate attributes, and the class does not tie
            ' one to the other. Both may be set at once.
            Me.formHeaderResourceKeyField = value
            Me.RaisePropertyChanged("FormHeaderResourceKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NoSecurityRequired() As Boolean
        Get
            Return Me.noSecurityRequiredField
        End Get
        Set
            ' Only true is written. The class does not check it against the security attributes
            ' above.
            Me.noSecurityRequiredField = value
            Me.RaisePropertyChanged("NoSecurityRequired")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NameUIOverride() As String
        Get
            Return Me.nameUIOverrideField
        End Get
        Set
            ' An empty string is the unwritten default, so clearing the override removes the
            ' attribute from the output.
            Me.nameUIOverrideField = value
            Me.RaisePropertyChanged("NameUIOverride")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_editdataformtemplate"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class SPEditDataForm
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the load side of a stored-procedure data form, written first (Order 0).
    ''' </summary>
    Private loadImplementationField As SPCatalogImplementation
    
    ''' <summary>
    ''' Holds the save side, written after LoadImplementation (Order 1). Either part may be Nothing,
    ''' in which case its element is left out.
    ''' </summary>
    Private saveImplementationField As SPUpdateDataForm
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property LoadImplementation() As SPCatalogImplementation
        Get
            ' The getter returns whatever was last assigned or read. Nothing checks that the load
            ' and save parts are both present.
            Return Me.loadImplementationField
        End Get
        Set
            Me.loadImplementationField = value
            Me.RaisePropertyChanged("LoadImplementation")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SaveImplementation() As SPUpdateDataForm
        Get
            Return Me.saveImplementationField
        End Get
        Set
            Me.saveImplementationField = value
            Me.RaisePropertyChanged("SaveImplementation")
        End Set
    End Property
    
    ''' <summary>
    ''' Declared locally because the class derives from Object, not from the catalog base.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Raises synchronously on the setter's thread, once per assignment.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_editdataformtemplate"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class EditFormDuplicateRecordCheckType
    Inherits DuplicateRecordCheckType
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(EditFormDuplicateRecordCheckType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BatchDuplicateRecordCheckType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AddFormDuplicateRecordCheckType)),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class DuplicateRecordCheckType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Base class for the edit-form, add-form and batch duplicate checks. XmlIncludeAttribute lets
    ''' the serializer recognise those subclasses, marked with xsi:type, wherever this base type is
    ''' declared.
    ''' </summary>
    Private duplicateResolutionUIComponentField As FormUIComponent
    
    Private searchListIDField As System.Guid
    
    ''' <summary>
    ''' The caption and its resource key both start empty to match DefaultValue(""). Empty values
    ''' are omitted, and absent attributes read back empty.
    ''' </summary>
    Private identifiedDuplicateActionCaptionField As String = ""
    
    Private identifiedDuplicateActionCaptionResourceKeyField As String = ""
    
    ''' <summary>
    ''' Unlike the action caption, this caption has no initializer and no default. It stays Nothing
    ''' when absent and is omitted when Nothing.
    ''' </summary>
    Private duplicateResolutionHeaderCaptionField As String
    
    Private duplicateResolutionHeaderCaptionResourceKeyField As String
    
    ''' <summary>
    ''' Omitted when false. Only a true value is written.
    ''' </summary>
    Private hideIgnoreButtonField As Boolean = false
    
    ''' <summary>
    ''' An explicit public parameterless constructor. XmlSerializer needs one to create instances
    ''' while reading.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DuplicateResolutionUIComponent() As FormUIComponent
        Get
            ' The single child element of the base check (Order 0). Subclass elements are declared
            ' in their own classes.
            Return Me.duplicateResolutionUIComponentField
        End Get
        Set
            Me.duplicateResolutionUIComponentField = value
            Me.RaisePropertyChanged("DuplicateResolutionUIComponent")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SearchListID() As System.Guid
        Get
            ' Always written as an attribute, because Guid is a value type and has no default
            ' here.
            Return Me.searchListIDField
        End Get
        Set
            Me.searchListIDField = value
            Me.RaisePropertyChanged("SearchListID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property IdentifiedDuplicateActionCaption() As String
        Get
            Return Me.identifiedDuplicateActionCaptionField
        End Get
        Set
            Me.identifiedDuplicateActionCaptionField = value
            Me.RaisePropertyChanged("IdentifiedDuplicateActionCaption")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property IdentifiedDuplicateActionCaptionResourceKey() As String
        Get
            Return Me.identifiedDuplicateActionCaptionResourceKeyField
        End Get
        Set
            Me.identifiedDuplicateActionCaptionResourceKeyField = value
            Me.RaisePropertyChanged("IdentifiedDuplicateActionCaptionResourceKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DuplicateResolutionHeaderCaption() As String
        Get
            Return Me.duplicateResolutionHeaderCaptionField
        End Get
        Set
            Me.duplicateResolutionHeaderCaptionField = value
            Me.RaisePropertyChanged("DuplicateResolutionHeaderCaption")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DuplicateResolutionHeaderCaptionResourceKey() As String
        Get
            Return Me.duplicateResolutionHeaderCaptionResourceKeyField
        End Get
        Set
            Me.duplicateResolutionHeaderCaptionResourceKeyField = value
            Me.RaisePropertyChanged("DuplicateResolutionHeaderCaptionResourceKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HideIgnoreButton() As Boolean
        Get
            ' Returns the stored flag. A document without the attribute yields false from the
            ' initializer.
            Return Me.hideIgnoreButtonField
        End Get
        Set
            Me.hideIgnoreButtonField = value
            Me.RaisePropertyChanged("HideIgnoreButton")
        End Set
    End Property
    
    ''' <summary>
    ''' Subclasses inherit this event and the protected raiser, so their setters call it without
    ''' declaring their own.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' A protected Sub, so the subclasses below can raise notifications from their own setters.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_adddataformtemplate"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AddFormDuplicateRecordCheckType
    Inherits DuplicateRecordCheckType
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class BatchDuplicateRecordCheckType
    Inherits DuplicateRecordCheckType
    
    ''' <summary>
    ''' This subclass lives in the batch-type namespace and adds match messages on top of the base
    ''' settings. The three message elements are ordered for no match, one match and several
    ''' matches.
    ''' </summary>
    Private noMatchMsgField As DuplicateRecordMessage
    
    Private singleMatchMsgField As DuplicateRecordMessage
    
    Private multipleMatchesMsgField As DuplicateRecordMessage
    
    Private bulkAddDuplicateRecordCheckField As BulkAddDuplicateRecordCheckType
    
    Private identifiedDuplicateActionToPerformField As BatchDuplicateRecordIdentifiedActionToPerformType
    
    Private linkFieldIDField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property NoMatchMsg() As DuplicateRecordMessage
        Get
            ' Order 0 among this subclass's own elements. SingleMatchMsg and MultipleMatchesMsg
            ' follow at 1 and 2.
            Return Me.noMatchMsgField
        End Get
        Set
            Me.noMatchMsgField = value
            Me.RaisePropertyChanged("NoMatchMsg")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SingleMatchMsg() As DuplicateRecordMessage
        Get
            Return Me.singleMatchMsgField
        End Get
        Set
            Me.singleMatchMsgField = value
            Me.RaisePropertyChanged("SingleMatchMsg")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property MultipleMatchesMsg() As DuplicateRecordMessage
        Get
            Return Me.multipleMatchesMsgField
        End Get
        Set
            Me.multipleMatchesMsgField = value
            Me.RaisePropertyChanged("MultipleMatchesMsg")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property BulkAddDuplicateRecordCheck() As BulkAddDuplicateRecordCheckType
        Get
            ' Fourth subclass element (Order 3), after the three messages. Nothing leaves it out.
            Return Me.bulkAddDuplicateRecordCheckField
        End Get
        Set
            Me.bulkAddDuplicateRecordCheckField = value
            Me.RaisePropertyChanged("BulkAddDuplicateRecordCheck")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IdentifiedDuplicateActionToPerform() As BatchDuplicateRecordIdentifiedActionToPerformType
        Get
            ' Written as an attribute, not an element, so its value travels as attribute text.
            Return Me.identifiedDuplicateActionToPerformField
        End Get
        Set
            Me.identifiedDuplicateActionToPerformField = value
            Me.RaisePropertyChanged("IdentifiedDuplicateActionToPerform")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LinkFieldID() As String
        Get
            ' A plain string attribute with no default. Nothing omits it, and a missing attribute
            ' leaves it Nothing.
            Return Me.linkFieldIDField
        End Get
        Set
            Me.linkFieldIDField = value
            Me.RaisePropertyChanged("LinkFieldID")
        End Set
    End Property
End Class
