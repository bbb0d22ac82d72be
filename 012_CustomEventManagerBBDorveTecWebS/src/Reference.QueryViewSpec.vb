
''' <summary>
''' Defines the object model for a query view specification that
''' System.Xml.Serialization.XmlSerializer reads and writes. Each child element and attribute maps
''' onto a class in the queryview namespace. The root QueryViewSpec holds one implementation in
''' Item, either a QueryViewTableValuedFunction or a QueryViewView. It describes result columns
''' through QueryViewOutput and joins through an array of RelationshipOperationBase subclasses.
''' Every property setter stores its value and then raises PropertyChanged with the property's name,
''' so bound editors see each assignment, even one that repeats the current value.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Written first among the elements (Order 0). A null value omits the element, and when the
    ''' element is missing on reading, the field stays null.
    ''' </summary>
    Private queryViewHiddenConditionField As HiddenCondition
    
    Private extensibilityField As QueryViewSpecExtensibility
    
    Private resourceFileField As ComponentIdentifier
    
    ''' <summary>
    ''' Typed as Object because it holds whichever of the two implementation classes is mapped on
    ''' the Item property. Code reading it must test the runtime type before casting.
    ''' </summary>
    Private itemField As Object
    
    Private outputField As QueryViewOutput
    
    ''' <summary>
    ''' A null array writes no RelationshipOperations wrapper at all. An empty array writes an empty
    ''' wrapper, so the two cases round-trip differently.
    ''' </summary>
    Private relationshipOperationsField() As RelationshipOperationBase
    
    Private businessProcessOutputField As BusinessProcessOutput
    
    Private exportDefinitionParametersField As ExportDefinitionParameters
    
    Private exportDefinitionPostSaveActionsField As ExportDefinitionPostSaveActions
    
    Private exportDefinitionAdditionalDefaultFieldsField() As ExportDefinitionAdditionalDefaultField
    
    ''' <summary>
    ''' Each Boolean field initializer matches the DefaultValue on its property. An attribute
    ''' omitted from the XML then reads back as the same value it had when written. If the two
    ''' disagreed, an omitted value would change on reload.
    ''' </summary>
    Private isBuiltInField As Boolean = false
    
    Private primaryKeyFieldField As String
    
    Private recordTypeField As String
    
    Private isRootField As Boolean = false
    
    Private subgroupField As String
    
    Private enforceRecordAccessSecurityField As Boolean = false
    
    Private securityUIFolderField As String
    
    ''' <summary>
    ''' Starts true, unlike the other flags, to match DefaultValue(true) on
    ''' SecurityUIDisplayFeature. A document with no attribute therefore means true.
    ''' </summary>
    Private securityUIDisplayFeatureField As Boolean = true
    
    Private useInReportModelGeneratorField As Boolean = false
    
    Private useForExportDefinitionsOnlyField As Boolean = false
    
    ''' <summary>
    ''' XmlSerializer requires that once one element member of a type sets Order, every element
    ''' member does. A new element property here needs its own Order number, and the numbers fix the
    ''' sequence in which elements are written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property QueryViewHiddenCondition() As HiddenCondition
        Get
            Return Me.queryViewHiddenConditionField
        End Get
        Set
            ' The field is assigned before the notification, so a handler that reads the property
            ' back during PropertyChanged sees the new value.
            Me.queryViewHiddenConditionField = value
            ' The string passed must match the property name exactly, because listeners such as
            ' data bindings compare it against property names.
            Me.RaisePropertyChanged("QueryViewHiddenCondition")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Extensibility() As QueryViewSpecExtensibility
        Get
            Return Me.extensibilityField
        End Get
        Set
            Me.extensibilityField = value
            Me.RaisePropertyChanged("Extensibility")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            Me.RaisePropertyChanged("ResourceFile")
        End Set
    End Property
    
    ''' <summary>
    ''' The element name decides the type. On reading, a TVFImplementation element yields a
    ''' QueryViewTableValuedFunction and a ViewImplementation element yields a QueryViewView. On
    ''' writing, the runtime type of the value picks the element name. Both entries share Order 3,
    ''' so only one of them occupies that position.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("TVFImplementation", GetType(QueryViewTableValuedFunction), Order:=3),  _
     System.Xml.Serialization.XmlElementAttribute("ViewImplementation", GetType(QueryViewView), Order:=3)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' Assignment accepts any object without a check. XmlSerializer can write only the two
            ' mapped types and reports an error for any other.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Output() As QueryViewOutput
        Get
            Return Me.outputField
        End Get
        Set
            Me.outputField = value
            Me.RaisePropertyChanged("Output")
        End Set
    End Property
    
    ''' <summary>
    ''' Each item's element name selects its subclass. For example, an AddRelatedView element
    ''' becomes an AddRelatedViewOperation. An operation subclass not listed here cannot appear in
    ''' this array.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AddTVFRelationship", GetType(AddTVFRelationshipOperation), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AddRelatedView", GetType(AddRelatedViewOperation), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AddToParentView", GetType(AddToParentViewOperation), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("CloneRelationships", GetType(CloneRelationshipsOperation), IsNullable:=false)>  _
    Public Property RelationshipOperations() As RelationshipOperationBase()
        Get
            Return Me.relationshipOperationsField
        End Get
        Set
            ' Only replacing the whole array raises PropertyChanged. Changing an element in place
            ' gives no notification.
            Me.relationshipOperationsField = value
            Me.RaisePropertyChanged("RelationshipOperations")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property BusinessProcessOutput() As BusinessProcessOutput
        Get
            Return Me.businessProcessOutputField
        End Get
        Set
            Me.businessProcessOutputField = value
            Me.RaisePropertyChanged("BusinessProcessOutput")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property ExportDefinitionParameters() As ExportDefinitionParameters
        Get
            Return Me.exportDefinitionParametersField
        End Get
        Set
            Me.exportDefinitionParametersField = value
            Me.RaisePropertyChanged("ExportDefinitionParameters")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property ExportDefinitionPostSaveActions() As ExportDefinitionPostSaveActions
        Get
            Return Me.exportDefinitionPostSaveActionsField
        End Get
        Set
            Me.exportDefinitionPostSaveActionsField = value
            Me.RaisePropertyChanged("ExportDefinitionPostSaveActions")
        End Set
    End Property
    
    ''' <summary>
    ''' Each entry is written as an AdditionalDefaultField element inside the
    ''' ExportDefinitionAdditionalDefaultFields wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=9),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AdditionalDefaultField", IsNullable:=false)>  _
    Public Property ExportDefinitionAdditionalDefaultFields() As ExportDefinitionAdditionalDefaultField()
        Get
            Return Me.exportDefinitionAdditionalDefaultFieldsField
        End Get
        Set
            Me.exportDefinitionAdditionalDefaultFieldsField = value
            Me.RaisePropertyChanged("ExportDefinitionAdditionalDefaultFields")
        End Set
    End Property
    
    ''' <summary>
    ''' With DefaultValue(false), the IsBuiltIn attribute is written only when the value is True.
    ''' When the attribute is absent on reading, the field keeps its false initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsBuiltIn() As Boolean
        Get
            Return Me.isBuiltInField
        End Get
        Set
            Me.isBuiltInField = value
            Me.RaisePropertyChanged("IsBuiltIn")
        End Set
    End Property
    
    ''' <summary>
    ''' Strings without a DefaultValue are omitted only when null. An empty string is written as an
    ''' empty attribute and reads back as empty, not null.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PrimaryKeyField() As String
        Get
            Return Me.primaryKeyFieldField
        End Get
        Set
            Me.primaryKeyFieldField = value
            Me.RaisePropertyChanged("PrimaryKeyField")
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' Written only when True, in the same way as IsBuiltIn.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsRoot() As Boolean
        Get
            Return Me.isRootField
        End Get
        Set
            Me.isRootField = value
            Me.RaisePropertyChanged("IsRoot")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Subgroup() As String
        Get
            Return Me.subgroupField
        End Get
        Set
            Me.subgroupField = value
            Me.RaisePropertyChanged("Subgroup")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when True. A missing attribute reads as False through the field initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property EnforceRecordAccessSecurity() As Boolean
        Get
            Return Me.enforceRecordAccessSecurityField
        End Get
        Set
            Me.enforceRecordAccessSecurityField = value
            Me.RaisePropertyChanged("EnforceRecordAccessSecurity")
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the other attributes, this one is namespace-qualified in bb_dorvetec_commontypes.
    ''' Changing Form or Namespace changes the attribute name the service matches on.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")>  _
    Public Property SecurityUIFolder() As String
        Get
            Return Me.securityUIFolderField
        End Get
        Set
            Me.securityUIFolderField = value
            Me.RaisePropertyChanged("SecurityUIFolder")
        End Set
    End Property
    
    ''' <summary>
    ''' Because the default is true, the attribute appears in the XML only as
    ''' SecurityUIDisplayFeature="false". For example, setting False and then serializing writes the
    ''' attribute, while setting True writes nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property SecurityUIDisplayFeature() As Boolean
        Get
            Return Me.securityUIDisplayFeatureField
        End Get
        Set
            Me.securityUIDisplayFeatureField = value
            Me.RaisePropertyChanged("SecurityUIDisplayFeature")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when True. A missing attribute reads as False through the field initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseInReportModelGenerator() As Boolean
        Get
            Return Me.useInReportModelGeneratorField
        End Get
        Set
            Me.useInReportModelGeneratorField = value
            Me.RaisePropertyChanged("UseInReportModelGenerator")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when True, the same pattern as the other false-default flags.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseForExportDefinitionsOnly() As Boolean
        Get
            Return Me.useForExportDefinitionsOnlyField
        End Get
        Set
            Me.useForExportDefinitionsOnlyField = value
            Me.RaisePropertyChanged("UseForExportDefinitionsOnly")
        End Set
    End Property
End Class

''' <summary>
''' Holds the Extensibility element. It implements INotifyPropertyChanged itself rather than
''' inheriting a base that raises the event.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewSpecExtensibility
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Null omits the Extensibility/Tables wrapper. An empty array writes an empty one.
    ''' </summary>
    Private tablesField() As QueryViewSpecExtensibleTable
    
    ''' <summary>
    ''' Each table is written as a Table element inside the Tables wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Table", IsNullable:=false)>  _
    Public Property Tables() As QueryViewSpecExtensibleTable()
        Get
            Return Me.tablesField
        End Get
        Set
            Me.tablesField = value
            Me.RaisePropertyChanged("Tables")
        End Set
    End Property
    
    ''' <summary>
    ''' Listeners attach here. The same event and raiser pattern repeats in every class below that
    ''' implements INotifyPropertyChanged directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so that subclasses can raise notifications. The Visual Basic RaiseEvent statement
    ''' does nothing when no handler is attached, so no null check is needed.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One extensibility table, carried entirely as two XML attributes.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewSpecExtensibleTable
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Without a DefaultValue, a null name omits the attribute, while an empty string is written as
    ''' an empty attribute.
    ''' </summary>
    Private nameField As String
    
    Private aliasField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    ''' <summary>
    ''' The brackets only escape the Visual Basic keyword. The XML attribute name is Alias.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property [Alias]() As String
        Get
            Return Me.aliasField
        End Get
        Set
            Me.aliasField = value
            ' The notification string is "Alias" without brackets, so it matches the property name
            ' that listeners see.
            Me.RaisePropertyChanged("Alias")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Serialized under the TVFImplementation element when it is the value of QueryViewSpec.Item.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewTableValuedFunction
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Carried as element text, so XmlSerializer escapes characters such as &lt; and &amp; in the
    ''' SQL when writing and restores them when reading.
    ''' </summary>
    Private createFunctionSQLField As String
    
    Private parametersField As QueryViewParameterInfo
    
    Private functionNameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CreateFunctionSQL() As String
        Get
            Return Me.createFunctionSQLField
        End Get
        Set
            Me.createFunctionSQLField = value
            Me.RaisePropertyChanged("CreateFunctionSQL")
        End Set
    End Property
    
    ''' <summary>
    ''' Written after CreateFunctionSQL because of Order 1. A null value omits the Parameters
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Parameters() As QueryViewParameterInfo
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
    
    ''' <summary>
    ''' FunctionName is an attribute, so attributes come before the CreateFunctionSQL and Parameters
    ''' child elements in the output.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FunctionName() As String
        Get
            Return Me.functionNameField
        End Get
        Set
            Me.functionNameField = value
            Me.RaisePropertyChanged("FunctionName")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Groups a parameter form definition with an optional load-data form reference.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewParameterInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private formMetaDataField As FormMetaData
    
    ''' <summary>
    ''' Unlike FormMetaData, this element stays in the class's own queryview namespace.
    ''' </summary>
    Private loadDataFormInfoField As ParameterLoadDataFormInfo
    
    ''' <summary>
    ''' FormMetaData is read and written in the bb_dorvetec_commontypes namespace, not
    ''' bb_dorvetec_queryview. The element only matches when that namespace is kept.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=0)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    ''' <summary>
    ''' Written second (Order 1). A null value omits the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property LoadDataFormInfo() As ParameterLoadDataFormInfo
        Get
            Return Me.loadDataFormInfoField
        End Get
        Set
            Me.loadDataFormInfoField = value
            Me.RaisePropertyChanged("LoadDataFormInfo")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Links a parameter form to a data form instance and names the record ID field.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class ParameterLoadDataFormInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Guid is a value type without a DefaultValue, so this attribute is written in every case. On
    ''' reading, a value that is not in Guid format makes deserialization fail.
    ''' </summary>
    Private dataFormInstanceIDField As System.Guid
    
    ''' <summary>
    ''' The initializer matches DefaultValue(""), so an empty name is omitted on writing and
    ''' restored as empty on reading.
    ''' </summary>
    Private recordIDFieldNameField As String = ""
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataFormInstanceID() As System.Guid
        Get
            Return Me.dataFormInstanceIDField
        End Get
        Set
            Me.dataFormInstanceIDField = value
            Me.RaisePropertyChanged("DataFormInstanceID")
        End Set
    End Property
    
    ''' <summary>
    ''' A null value is omitted as well. After a round trip, null and empty are therefore
    ''' indistinguishable: both read back as empty.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property RecordIDFieldName() As String
        Get
            Return Me.recordIDFieldNameField
        End Get
        Set
            Me.recordIDFieldNameField = value
            Me.RaisePropertyChanged("RecordIDFieldName")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Serialized under the ViewImplementation element when it is the value of QueryViewSpec.Item.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewView
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Carried as element text, so XmlSerializer escapes markup characters in the SQL.
    ''' </summary>
    Private viewSQLField As String
    
    Private viewNameField As String
    
    Private isExternalViewField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ViewSQL() As String
        Get
            Return Me.viewSQLField
        End Get
        Set
            Me.viewSQLField = value
            Me.RaisePropertyChanged("ViewSQL")
        End Set
    End Property
    
    ''' <summary>
    ''' An attribute, so a null name omits it and an empty string writes it empty.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ViewName() As String
        Get
            Return Me.viewNameField
        End Get
        Set
            Me.viewNameField = value
            Me.RaisePropertyChanged("ViewName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsExternalView() As Boolean
        Get
            Return Me.isExternalViewField
        End Get
        Set
            Me.isExternalViewField = value
            Me.RaisePropertyChanged("IsExternalView")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes the result columns and the fields that identify a row, as two separate arrays.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewOutput
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private outputFieldsField() As QueryViewOutputField
    
    Private identifyingFieldsField() As QueryViewIdentifyingField
    
    ''' <summary>
    ''' Written before IdentifyingFields (Order 0). Each entry becomes an OutputField element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("OutputField", IsNullable:=false)>  _
    Public Property OutputFields() As QueryViewOutputField()
        Get
            Return Me.outputFieldsField
        End Get
        Set
            Me.outputFieldsField = value
            Me.RaisePropertyChanged("OutputFields")
        End Set
    End Property
    
    ''' <summary>
    ''' Written second. Null omits the IdentifyingFields wrapper, and an empty array writes it
    ''' empty.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("IdentifyingField", IsNullable:=false)>  _
    Public Property IdentifyingFields() As QueryViewIdentifyingField()
        Get
            Return Me.identifyingFieldsField
        End Get
        Set
            Me.identifyingFieldsField = value
            Me.RaisePropertyChanged("IdentifyingFields")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' An identifying field carries only its Name attribute.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewIdentifyingField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private nameField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Appears as an AddRelatedView element inside QueryViewSpec.RelationshipOperations. It raises
''' notifications through the RaisePropertyChanged inherited from RelationshipOperationBase.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Serializable()>  _
Public Class AddRelatedViewOperation
    Inherits RelationshipOperationBase
    
    Private fieldField As String
    
    Private relatedViewField As String
    
    Private relatedFieldField As String
    
    Private pathAliasField As String
    
    ''' <summary>
    ''' Auto is both the initializer and the DefaultValue. The Cardinality attribute is written, as
    ''' the enum member's name, only for other members, and a missing attribute reads back as Auto.
    ''' </summary>
    Private cardinalityField As QueryViewRelationshipCardinalityType = QueryViewRelationshipCardinalityType.Auto
    
    Private displayAliasField As String
    
    ''' <summary>
    ''' Empty by default to match DefaultValue(""), so no attribute is written until a key is set.
    ''' </summary>
    Private displayAliasResourceKeyField As String = ""
    
    ''' <summary>
    ''' Written only when True.
    ''' </summary>
    Private obsoleteField As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Field() As String
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
            Me.RaisePropertyChanged("Field")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RelatedView() As String
        Get
            Return Me.relatedViewField
        End Get
        Set
            Me.relatedViewField = value
            Me.RaisePropertyChanged("RelatedView")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RelatedField() As String
        Get
            Return Me.relatedFieldField
        End Get
        Set
            Me.relatedFieldField = value
            Me.RaisePropertyChanged("RelatedField")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PathAlias() As String
        Get
            Return Me.pathAliasField
        End Get
        Set
            Me.pathAliasField = value
            Me.RaisePropertyChanged("PathAlias")
        End Set
    End Property
    
    ''' <summary>
    ''' A value outside the enum's declared members cannot be written by XmlSerializer, because each
    ''' enum attribute is written by member name.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(QueryViewRelationshipCardinalityType.Auto)>  _
    Public Property Cardinality() As QueryViewRelationshipCardinalityType
        Get
            Return Me.cardinalityField
        End Get
        Set
            Me.cardinalityField = value
            Me.RaisePropertyChanged("Cardinality")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DisplayAlias() As String
        Get
            Return Me.displayAliasField
        End Get
        Set
            Me.displayAliasField = value
            Me.RaisePropertyChanged("DisplayAlias")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DisplayAliasResourceKey() As String
        Get
            Return Me.displayAliasResourceKeyField
        End Get
        Set
            Me.displayAliasResourceKeyField = value
            Me.RaisePropertyChanged("DisplayAliasResourceKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property Obsolete() As Boolean
        Get
            Return Me.obsoleteField
        End Get
        Set
            Me.obsoleteField = value
            Me.RaisePropertyChanged("Obsolete")
        End Set
    End Property
End Class

''' <summary>
''' The XmlInclude list tells XmlSerializer which concrete subclasses may stand behind a base-typed
''' reference. A new operation subclass must be added both here and to the XmlArrayItem list on
''' QueryViewSpec.RelationshipOperations before it can round-trip.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AddTVFRelationshipOperation)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AddRelatedViewOperation)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AddToParentViewOperation)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CloneRelationshipsOperation)),  _
 System.Serializable()>  _
Public MustInherit Class RelationshipOperationBase
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Shared by all four operation subclasses. Each passes its own property name, so one event
    ''' serves every operation type.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
