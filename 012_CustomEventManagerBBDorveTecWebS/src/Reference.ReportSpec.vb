
''' <summary>
''' Describes, as XML-serializable classes, relationship operations for query views, parts of an
''' export definition, and a report specification with the descriptors it nests. Every property
''' follows one pattern: the getter returns a private backing field, and the setter stores the new
''' value and then raises PropertyChanged with the property's own name, so a binding or editor sees
''' each assignment. Classes that inherit Object declare that event and their own
''' RaisePropertyChanged, while the operation classes and ReportSpec call the one they inherit from
''' RelationshipOperationBase or CatalogBase. XmlSerializer maps each property to an attribute, an
''' ordered child element or element text, and leaves out a DefaultValue member while it holds its
''' default. Setters accept any value, Nothing included, without checks, and no member depends on
''' another being set first.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class AddToParentViewOperation
    Inherits RelationshipOperationBase
    
    ''' <summary>
    ''' Starts as Nothing. XmlSerializer writes no attribute for a null string, so an operation
    ''' whose ParentView was never set serializes with no ParentView attribute at all.
    ''' </summary>
    Private parentViewField As String
    
    ''' <summary>
    ''' Has no initializer and no DefaultValue, so it is written whenever it holds a non-null
    ''' string, including an empty one, which appears as ParentViewRelatedField="".
    ''' </summary>
    Private parentViewRelatedFieldField As String
    
    Private fieldField As String
    
    Private pathAliasField As String
    
    ''' <summary>
    ''' The initializer must stay equal to the DefaultValue on Cardinality. A new operation then
    ''' holds Auto and writes no Cardinality attribute, and XML without that attribute reads back as
    ''' Auto. If the two differed, a value equal to the DefaultValue would be dropped on write and
    ''' come back on read as the initializer instead.
    ''' </summary>
    Private cardinalityField As QueryViewRelationshipCardinalityType = QueryViewRelationshipCardinalityType.Auto
    
    Private displayAliasField As String
    
    ''' <summary>
    ''' Initialized to "" to match DefaultValue(""), so an unset key is omitted on write. Assigning
    ''' Nothing also omits it, and in either case reading the XML back leaves "".
    ''' </summary>
    Private displayAliasResourceKeyField As String = ""
    
    ''' <summary>
    ''' Starts False to match DefaultValue(false), so only True is ever written.
    ''' </summary>
    Private obsoleteField As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ParentView() As String
        Get
            ' Returns the stored string as is; no copy, trim or fallback is applied.
            Return Me.parentViewField
        End Get
        Set
            ' The field is assigned before the event is raised, so a handler that reads ParentView
            ' inside PropertyChanged sees the new value.
            Me.parentViewField = value
            ' This string must equal the property name exactly; a rename that misses it leaves
            ' listeners watching "ParentView" without updates. The event fires on every
            ' assignment, even when the value is unchanged. No RaisePropertyChanged is declared in
            ' this class, so the call goes to the member inherited from RelationshipOperationBase.
            Me.RaisePropertyChanged("ParentView")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ParentViewRelatedField() As String
        Get
            Return Me.parentViewRelatedFieldField
        End Get
        Set
            Me.parentViewRelatedFieldField = value
            Me.RaisePropertyChanged("ParentViewRelatedField")
        End Set
    End Property
    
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
    ''' The enum is written by member name. Auto equals the DefaultValue and is omitted, while any
    ''' other member is written as Cardinality="member name" and read back through this setter.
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
    
    ''' <summary>
    ''' Worked case: with Obsolete left False the element has no Obsolete attribute. After Obsolete
    ''' = True it carries Obsolete="true", and reading that back goes through this setter, which
    ''' raises PropertyChanged during deserialization too.
    ''' </summary>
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
''' Shares Field, PathAlias, DisplayAlias, DisplayAliasResourceKey and Obsolete with
''' AddToParentViewOperation by name only. Each class declares its own copies, so changing one
''' class's member, attribute or default does not carry over to the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class AddTVFRelationshipOperation
    Inherits RelationshipOperationBase
    
    ''' <summary>
    ''' Starts as Nothing like the other string fields here, and is then left out of the XML until
    ''' LinkFunction is assigned.
    ''' </summary>
    Private linkFunctionField As String
    
    Private linkFieldField As String
    
    Private fieldField As String
    
    Private pathAliasField As String
    
    ''' <summary>
    ''' Held as one opaque string. Nothing in this class splits or checks it, so whatever text is
    ''' assigned becomes the JoinParameters attribute value.
    ''' </summary>
    Private joinParametersField As String
    
    Private displayAliasField As String
    
    ''' <summary>
    ''' The "" initializer mirrors DefaultValue("") on DisplayAliasResourceKey, the same pairing
    ''' AddToParentViewOperation uses.
    ''' </summary>
    Private displayAliasResourceKeyField As String = ""
    
    Private obsoleteField As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LinkFunction() As String
        Get
            Return Me.linkFunctionField
        End Get
        Set
            Me.linkFunctionField = value
            ' Calls the RaisePropertyChanged inherited from RelationshipOperationBase, since this
            ' class declares none of its own.
            Me.RaisePropertyChanged("LinkFunction")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LinkField() As String
        Get
            Return Me.linkFieldField
        End Get
        Set
            Me.linkFieldField = value
            Me.RaisePropertyChanged("LinkField")
        End Set
    End Property
    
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
    Public Property PathAlias() As String
        Get
            Return Me.pathAliasField
        End Get
        Set
            Me.pathAliasField = value
            Me.RaisePropertyChanged("PathAlias")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property JoinParameters() As String
        Get
            Return Me.joinParametersField
        End Get
        Set
            Me.joinParametersField = value
            Me.RaisePropertyChanged("JoinParameters")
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
''' Adds only the Source string to what RelationshipOperationBase serializes. With Source unset,
''' this class contributes no attribute to the element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class CloneRelationshipsOperation
    Inherits RelationshipOperationBase
    
    Private sourceField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Source() As String
        Get
            Return Me.sourceField
        End Get
        Set
            Me.sourceField = value
            Me.RaisePropertyChanged("Source")
        End Set
    End Property
End Class

''' <summary>
''' Derives only from Object, so it declares its own PropertyChanged event and RaisePropertyChanged
''' rather than inheriting them.
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class BusinessProcessOutput
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' JoinField is the one child element. Its Order:=0 meets XmlSerializer's rule that once any
    ''' element member of a type has an Order, every element member needs one; the two attribute
    ''' members are exempt.
    ''' </summary>
    Private joinFieldField As String
    
    ''' <summary>
    ''' Guid is a value type and can never be Nothing. With no DefaultValue, the BusinessProcessID
    ''' attribute is written on every serialization, even when it was never assigned.
    ''' </summary>
    Private businessProcessIDField As System.Guid
    
    Private captionField As String
    
    ''' <summary>
    ''' Output shape: BusinessProcessID and Caption go on the element itself, and JoinField becomes
    ''' a nested JoinField element holding the string as text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property JoinField() As String
        Get
            Return Me.joinFieldField
        End Get
        Set
            Me.joinFieldField = value
            Me.RaisePropertyChanged("JoinField")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BusinessProcessID() As System.Guid
        Get
            Return Me.businessProcessIDField
        End Get
        Set
            Me.businessProcessIDField = value
            Me.RaisePropertyChanged("BusinessProcessID")
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' Implements the interface event directly, so handlers attached by bindings are held in this
    ''' instance's own event delegate.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so that derived classes can notify for their own properties. The name is a plain
    ''' string with no check that such a property exists.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so setting a property on an unbound
        ' instance, as during deserialization, just stores the value. The sender passed is always
        ' this instance.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class ExportDefinitionParameters
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Wraps a single QueryViewParameterInfo. A new instance holds Nothing, and then no Parameters
    ''' element is written.
    ''' </summary>
    Private parametersField As QueryViewParameterInfo
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Parameters() As QueryViewParameterInfo
        Get
            Return Me.parametersField
        End Get
        Set
            ' Only replacing the whole object raises the event; changes made inside the
            ' QueryViewParameterInfo already held here are not reported by this class.
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class ExportDefinitionPostSaveActions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The array itself is the field, and Actions hands out and accepts this same reference.
    ''' </summary>
    Private actionsField() As ExportDefinitionPostSaveActionType
    
    ''' <summary>
    ''' Serialized as one Actions wrapper with an Action child per entry, so two entries give two
    ''' Action elements inside Actions. IsNullable:=false means a Nothing entry produces no Action
    ''' element instead of a nil one.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=false)>  _
    Public Property Actions() As ExportDefinitionPostSaveActionType()
        Get
            ' Returns the array reference itself. Replacing an entry through it changes this
            ' object without PropertyChanged; only assigning a whole new array notifies.
            Return Me.actionsField
        End Get
        Set
            Me.actionsField = value
            Me.RaisePropertyChanged("Actions")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class ExportDefinitionPostSaveActionType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The only content of this type. When Nothing, the action element is written with no child.
    ''' </summary>
    Private executeRecordOperationField As ExecuteRecordOperationActionDescriptor
    
    ''' <summary>
    ''' This element lives in bb_dorvetec_commontypes, not the type's bb_dorvetec_queryview namespace.
    ''' Moving it to another namespace means the service no longer matches the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_commontypes", Order:=0)>  _
    Public Property ExecuteRecordOperation() As ExecuteRecordOperationActionDescriptor
        Get
            Return Me.executeRecordOperationField
        End Get
        Set
            Me.executeRecordOperationField = value
            Me.RaisePropertyChanged("ExecuteRecordOperation")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class ExportDefinitionAdditionalDefaultField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' None of the three fields has an initializer or DefaultValue. Each non-null one becomes an
    ''' attribute and each Nothing one is left off, so setting only FieldName yields an element with
    ''' a single FieldName attribute.
    ''' </summary>
    Private pathAliasField As String
    
    Private displayAliasField As String
    
    Private fieldNameField As String
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FieldName() As String
        Get
            Return Me.fieldNameField
        End Get
        Set
            Me.fieldNameField = value
            Me.RaisePropertyChanged("FieldName")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Report definition in the bb_dorvetec_report namespace. Members inherited from CatalogBase are
''' serialized together with these. The Order values 0 to 9 cover only the element members
''' declared here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_report")>  _
Public Class ReportSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' ResourceFile is the first of this class's own elements (Order 0); the content of the
    ''' ComponentIdentifier is written by that type.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    Private rDLFileNameField As String
    
    Private folderField As String
    
    Private linkedReportField As LinkedReportDescriptor
    
    ''' <summary>
    ''' An array of CreateSQL entries; DataRetrieval controls how it is written.
    ''' </summary>
    Private dataRetrievalField() As CreateSQL
    
    Private iDSetFilterParameterField As IDSetFilter
    
    Private helpKeyField As String
    
    Private formMetaDataField As FormMetaData
    
    Private dataSourceField As ReportSpecDataSourceDescriptor
    
    Private alterExistingPagesField As AlterExistingPagesDescriptor
    
    ''' <summary>
    ''' These four attribute fields start at values equal to their DefaultValue attributes, so a
    ''' freshly created ReportSpec writes none of NameUIOverride, NameResourceKey, MartKey or
    ''' HideFromReportExplorer.
    ''' </summary>
    Private nameUIOverrideField As String = ""
    
    Private nameResourceKeyField As String = ""
    
    Private martKeyField As String = ""
    
    Private hideFromReportExplorerField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            ' RaisePropertyChanged here is the one inherited from CatalogBase, since ReportSpec
            ' declares none.
            Me.RaisePropertyChanged("ResourceFile")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property RDLFileName() As String
        Get
            Return Me.rDLFileNameField
        End Get
        Set
            Me.rDLFileNameField = value
            Me.RaisePropertyChanged("RDLFileName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Folder() As String
        Get
            Return Me.folderField
        End Get
        Set
            Me.folderField = value
            Me.RaisePropertyChanged("Folder")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property LinkedReport() As LinkedReportDescriptor
        Get
            Return Me.linkedReportField
        End Get
        Set
            ' Only assigning a new LinkedReportDescriptor raises this event; setting BaseReportID
            ' on the held descriptor raises that descriptor's own PropertyChanged instead.
            Me.linkedReportField = value
            Me.RaisePropertyChanged("LinkedReport")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as a DataRetrieval wrapper whose items take their name from the item type, so each
    ''' entry appears as a CreateSQL element, and a Nothing entry is skipped. Order 4 places it
    ''' after LinkedReport and before IDSetFilterParameter.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property DataRetrieval() As CreateSQL()
        Get
            ' Returns the same array reference, so changing an entry in place raises no
            ' PropertyChanged on the ReportSpec.
            Return Me.dataRetrievalField
        End Get
        Set
            Me.dataRetrievalField = value
            Me.RaisePropertyChanged("DataRetrieval")
        End Set
    End Property
    
    ''' <summary>
    ''' The IDSetFilter becomes one child element whose settings are attributes and whose Value is
    ''' its text, for example an IDSetFilterParameter element with SearchListID and RecordType
    ''' attributes around the filter text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property IDSetFilterParameter() As IDSetFilter
        Get
            Return Me.iDSetFilterParameterField
        End Get
        Set
            Me.iDSetFilterParameterField = value
            Me.RaisePropertyChanged("IDSetFilterParameter")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property HelpKey() As String
        Get
            Return Me.helpKeyField
        End Get
        Set
            Me.helpKeyField = value
            Me.RaisePropertyChanged("HelpKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Like ExecuteRecordOperation, this element is written in bb_dorvetec_commontypes. The
    ''' namespace must match the one the service expects.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_commontypes", Order:=7)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property DataSource() As ReportSpecDataSourceDescriptor
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
            Me.RaisePropertyChanged("DataSource")
        End Set
    End Property
    
    ''' <summary>
    ''' This element is written in bb_dorvetec_pagedefinition, a third namespace, even though the
    ''' class sits in bb_dorvetec_report.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_pagedefinition", Order:=9)>  _
    Public Property AlterExistingPages() As AlterExistingPagesDescriptor
        Get
            Return Me.alterExistingPagesField
        End Get
        Set
            Me.alterExistingPagesField = value
            Me.RaisePropertyChanged("AlterExistingPages")
        End Set
    End Property
    
    ''' <summary>
    ''' Empty string is the default here, so assigning "" removes the attribute from the output just
    ''' as leaving it unset does.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property NameUIOverride() As String
        Get
            Return Me.nameUIOverrideField
        End Get
        Set
            Me.nameUIOverrideField = value
            Me.RaisePropertyChanged("NameUIOverride")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property NameResourceKey() As String
        Get
            Return Me.nameResourceKeyField
        End Get
        Set
            Me.nameResourceKeyField = value
            Me.RaisePropertyChanged("NameResourceKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property MartKey() As String
        Get
            Return Me.martKeyField
        End Get
        Set
            Me.martKeyField = value
            Me.RaisePropertyChanged("MartKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Only True is written as HideFromReportExplorer="true"; False is the default and is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HideFromReportExplorer() As Boolean
        Get
            Return Me.hideFromReportExplorerField
        End Get
        Set
            Me.hideFromReportExplorerField = value
            Me.RaisePropertyChanged("HideFromReportExplorer")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_report")>  _
Public Class LinkedReportDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A Guid value type with no DefaultValue, so BaseReportID is written on every serialization,
    ''' even when never assigned.
    ''' </summary>
    Private baseReportIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BaseReportID() As System.Guid
        Get
            Return Me.baseReportIDField
        End Get
        Set
            Me.baseReportIDField = value
            Me.RaisePropertyChanged("BaseReportID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_report")>  _
Public Class CreateSQL
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This enum member has no DefaultValue, so ObjectType is written on every CreateSQL element,
    ''' even when never assigned.
    ''' </summary>
    Private objectTypeField As sqlobjecttype
    
    Private objectNameField As String
    
    Private valueField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ObjectType() As sqlobjecttype
        Get
            Return Me.objectTypeField
        End Get
        Set
            Me.objectTypeField = value
            Me.RaisePropertyChanged("ObjectType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ObjectName() As String
        Get
            Return Me.objectNameField
        End Get
        Set
            Me.objectNameField = value
            Me.RaisePropertyChanged("ObjectName")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlText puts Value into the element's text rather than an attribute or child: ObjectType and
    ''' ObjectName sit on the CreateSQL tag, and the SQL string is the content between its start and
    ''' end tags.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_report")>  _
Public Class IDSetFilter
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private searchListIDField As System.Guid
    
    Private recordTypeField As String
    
    ''' <summary>
    ''' Starts False to match DefaultValue(false), so EnableQuickFind appears only when True.
    ''' </summary>
    Private enableQuickFindField As Boolean = false
    
    Private captionField As String
    
    Private valueField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SearchListID() As System.Guid
        Get
            Return Me.searchListIDField
        End Get
        Set
            Me.searchListIDField = value
            Me.RaisePropertyChanged("SearchListID")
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property EnableQuickFind() As Boolean
        Get
            Return Me.enableQuickFindField
        End Get
        Set
            Me.enableQuickFindField = value
            Me.RaisePropertyChanged("EnableQuickFind")
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' As in CreateSQL, Value is written as the text content of the element, beside the four
    ''' attribute members.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_report")>  _
Public Class ReportSpecDataSourceDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as a child element, not an attribute, and is the only content of the DataSource
    ''' element. When Nothing, that element is written empty.
    ''' </summary>
    Private dataSourceRelativePathField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataSourceRelativePath() As String
        Get
            Return Me.dataSourceRelativePathField
        End Get
        Set
            Me.dataSourceRelativePathField = value
            Me.RaisePropertyChanged("DataSourceRelativePath")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
