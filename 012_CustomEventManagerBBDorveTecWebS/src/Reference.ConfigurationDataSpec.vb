' Defines the data classes that XmlSerializer reads and writes for several catalog specifications.
' These cover duplicate-record messages and bulk-add match actions, a data-form extension, a
' stored-procedure spec with its ID-set join, and a configuration-data spec with its export and
' import implementation types. Each property setter stores its value and then raises
' PropertyChanged with the property's name, so a bound view sees the new value with no further
' call. The attributes carry the whole XML contract: XmlType namespaces, element Order, attribute
' or element placement, and DefaultValue settings that keep default values out of the written XML.
' The configuration-data spec nests the other types: its Item holds one of two implementation
' types, and each of those can hold an ExportParametersFormMetaDataType.
Option Strict On
Option Explicit On

Imports System
Imports System.Xml.Serialization


''' <summary>
''' XmlType places every element of this type in the bb_dorvetec_batchtype namespace. Changing that
''' string changes the XML contract, so documents written under the old namespace would no
''' longer bind to this class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype")>  _
Public Class DuplicateRecordMessage
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing field for MessageText. It is read and written only through the property, so every
    ''' change made from outside the class raises a notification.
    ''' </summary>
    Private messageTextField As String
    
    Private messageTextResourceKeyField As String
    
    ''' <summary>
    ''' The value is placed as an XML attribute. A Nothing value is omitted when writing, and
    ''' reading a document without the attribute leaves the property Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property MessageText() As String
        Get
            Return Me.messageTextField
        End Get
        Set
            Me.messageTextField = value
            ' The event fires after the field is stored, on every set, even when the new value
            ' equals the old one. Handlers therefore always read the new value, and they may see
            ' repeated notifications for an unchanged value.
            Me.RaisePropertyChanged("MessageText")
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing ties this key to MessageText. Both are stored and written independently, and either,
    ''' both or neither may be present in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property MessageTextResourceKey() As String
        Get
            Return Me.messageTextResourceKeyField
        End Get
        Set
            Me.messageTextResourceKeyField = value
            ' The string passed here must match the property name exactly. A binding that listens
            ' for MessageTextResourceKey would miss a misspelled name without any error.
            Me.RaisePropertyChanged("MessageTextResourceKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Raised by RaisePropertyChanged from every setter in this class, with the changed property's
    ''' name as the argument.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so the setters also work on
        ' instances that nobody observes. The sender is always this instance.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds three independent action settings chosen by match count: no match, exactly one match, and
''' more than one match. Each is its own child element, and a setting left Nothing is not written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype")>  _
Public Class BulkAddDuplicateRecordCheckType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each of these three fields holds a separate action object. The class does not require any of
    ''' them to be set.
    ''' </summary>
    Private noMatchField As BulkAddDuplicateRecordActionType
    
    Private singleMatchField As BulkAddDuplicateRecordActionType
    
    Private multipleMatchesField As BulkAddDuplicateRecordActionType
    
    ''' <summary>
    ''' Order values 0, 1 and 2 fix the element sequence NoMatch, SingleMatch, MultipleMatches for
    ''' both writing and reading. Once one element member of a class has an Order, every element
    ''' member of that class needs one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property NoMatch() As BulkAddDuplicateRecordActionType
        Get
            Return Me.noMatchField
        End Get
        Set
            Me.noMatchField = value
            ' Uses the same store-then-notify pattern as every setter in this document. The
            ' literal must be renamed together with the property.
            Me.RaisePropertyChanged("NoMatch")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SingleMatch() As BulkAddDuplicateRecordActionType
        Get
            Return Me.singleMatchField
        End Get
        Set
            Me.singleMatchField = value
            Me.RaisePropertyChanged("SingleMatch")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property MultipleMatches() As BulkAddDuplicateRecordActionType
        Get
            Return Me.multipleMatchesField
        End Get
        Set
            Me.multipleMatchesField = value
            ' A document that lists these elements out of the declared order does not bind them as
            ' expected, because reading follows the same sequence.
            Me.RaisePropertyChanged("MultipleMatches")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' This class has its own copy of the event and raise helper, so a handler attached to one
        ' action setting does not see changes on the parent check object.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Wraps a single enum attribute, so that each match case in BulkAddDuplicateRecordCheckType can
''' carry its own action.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype")>  _
Public Class BulkAddDuplicateRecordActionType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private actionTypeField As BulkAddDuplicateRecordActionToPerformType
    
    ''' <summary>
    ''' The enum attribute has no DefaultValue, so it is written on every serialization, even when
    ''' ActionType was never assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ActionType() As BulkAddDuplicateRecordActionToPerformType
        Get
            Return Me.actionTypeField
        End Get
        Set
            Me.actionTypeField = value
            Me.RaisePropertyChanged("ActionType")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Belongs to the bb_dorvetec_commontypes namespace rather than the batch-type namespace used by
''' the classes above, so its XML type name is qualified differently.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class DataFormExtension
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Guid is a value type, so this attribute is written on every serialization even if it was
    ''' never assigned.
    ''' </summary>
    Private dataFormInstanceIDField As System.Guid
    
    ''' <summary>
    ''' Starts as Tab to match the DefaultValue on RenderStyle. A Tab value is then left out of the
    ''' XML, and a document without the attribute reads back as Tab. The initializer and the
    ''' attribute must change together, or a round trip could change the value.
    ''' </summary>
    Private renderStyleField As DataFormExtensionRenderStyle = DataFormExtensionRenderStyle.Tab
    
    Private tabCaptionField As String
    
    ''' <summary>
    ''' Starts equal to its DefaultValue, so an untouched key is not written. An absent attribute
    ''' reads back as this initial value rather than Nothing.
    ''' </summary>
    Private tabCaptionResourceKeyField As String = ""
    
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
    ''' DefaultValue only suppresses output. Reading still accepts an explicit Tab attribute, and
    ''' the field initializer supplies Tab when the attribute is absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(DataFormExtensionRenderStyle.Tab)>  _
    Public Property RenderStyle() As DataFormExtensionRenderStyle
        Get
            Return Me.renderStyleField
        End Get
        Set
            Me.renderStyleField = value
            Me.RaisePropertyChanged("RenderStyle")
        End Set
    End Property
    
    ''' <summary>
    ''' TabCaption has no DefaultValue. A Nothing caption is simply omitted, unlike
    ''' TabCaptionResourceKey, which is omitted when it equals its declared default.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TabCaption() As String
        Get
            Return Me.tabCaptionField
        End Get
        Set
            Me.tabCaptionField = value
            Me.RaisePropertyChanged("TabCaption")
        End Set
    End Property
    
    ''' <summary>
    ''' The DefaultValue argument must stay equal to the field initializer above for the reason
    ''' given at that field.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property TabCaptionResourceKey() As String
        Get
            Return Me.tabCaptionResourceKeyField
        End Get
        Set
            Me.tabCaptionResourceKeyField = value
            Me.RaisePropertyChanged("TabCaptionResourceKey")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlstoredprocedure")>  _
Partial Public Class SQLStoredProcedureSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' This class declares no PropertyChanged event of its own. Its setters call a
    ''' RaisePropertyChanged reached through CatalogBase or another part of this partial class.
    ''' </summary>
    Private iDSetExtensiblityField As IDSetJoin
    
    ''' <summary>
    ''' Holds the procedure text as element content. XmlSerializer escapes characters such as &lt;
    ''' and &amp; when writing and restores them when reading, so the SQL needs no manual encoding.
    ''' </summary>
    Private createProcedureSQLField As String
    
    ''' <summary>
    ''' This is written as a wrapper element with one DatabaseRole child per entry. The children
    ''' are in the bb_dorvetec_commontypes namespace, not this type's. A Nothing array omits the
    ''' wrapper, and an empty array writes the wrapper with no children.
    ''' </summary>
    Private grantPermissionToDatabaseRolesField() As String
    
    ''' <summary>
    ''' Written as the SPName attribute. A Nothing name is omitted from the XML.
    ''' </summary>
    Private sPNameField As String
    
    ''' <summary>
    ''' Starts False to match the DefaultValue on GrantServiceRolePermission, so the attribute
    ''' appears in the XML only when the value is True.
    ''' </summary>
    Private grantServiceRolePermissionField As Boolean = false
    
    ''' <summary>
    ''' The ID-set join comes first in element order (0), before the SQL text (1) and the role list
    ''' (2).
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property IDSetExtensiblity() As IDSetJoin
        Get
            Return Me.iDSetExtensiblityField
        End Get
        Set
            Me.iDSetExtensiblityField = value
            Me.RaisePropertyChanged("IDSetExtensiblity")
        End Set
    End Property
    
    ''' <summary>
    ''' Reading expects CreateProcedureSQL after IDSetExtensiblity and before the role wrapper,
    ''' matching these Order values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CreateProcedureSQL() As String
        Get
            Return Me.createProcedureSQLField
        End Get
        Set
            Me.createProcedureSQLField = value
            Me.RaisePropertyChanged("CreateProcedureSQL")
        End Set
    End Property
    
    ''' <summary>
    ''' The wrapper element takes the property name, and each entry takes the item name DatabaseRole
    ''' in the common-types namespace.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DatabaseRole", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=false)>  _
    Public Property GrantPermissionToDatabaseRoles() As String()
        Get
            Return Me.grantPermissionToDatabaseRolesField
        End Get
        Set
            Me.grantPermissionToDatabaseRolesField = value
            Me.RaisePropertyChanged("GrantPermissionToDatabaseRoles")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SPName() As String
        Get
            Return Me.sPNameField
        End Get
        Set
            Me.sPNameField = value
            Me.RaisePropertyChanged("SPName")
        End Set
    End Property
    
    ''' <summary>
    ''' Together with the False initializer, this keeps the attribute out of the XML unless the
    ''' permission is granted.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property GrantServiceRolePermission() As Boolean
        Get
            Return Me.grantServiceRolePermissionField
        End Get
        Set
            Me.grantServiceRolePermissionField = value
            Me.RaisePropertyChanged("GrantServiceRolePermission")
        End Set
    End Property
End Class

''' <summary>
''' Describes how an ID set is joined: a table or alias, an ID column, and four settings. All four
''' settings start at values that match their DefaultValue attributes, so a join that sets only the
''' two names is written with just those two attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class IDSetJoin
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Both name fields have no default. Each is written only when it is not Nothing.
    ''' </summary>
    Private joinTableNameOrAliasField As String
    
    Private iDColumnNameField As String
    
    ''' <summary>
    ''' Written as an attribute only when True.
    ''' </summary>
    Private orderByIDSetField As Boolean = false
    
    ''' <summary>
    ''' Inner is both the initial value and the DefaultValue, so only other join types appear in the
    ''' XML.
    ''' </summary>
    Private joinTypeField As IDSetJoinType = IDSetJoinType.Inner
    
    Private useAsOfDateField As Boolean = false
    
    ''' <summary>
    ''' Owner is both the initial value and the DefaultValue, so only other execute-as values appear
    ''' in the XML.
    ''' </summary>
    Private executeAsField As IDSetJoinExecuteAsType = IDSetJoinExecuteAsType.Owner
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property JoinTableNameOrAlias() As String
        Get
            Return Me.joinTableNameOrAliasField
        End Get
        Set
            Me.joinTableNameOrAliasField = value
            Me.RaisePropertyChanged("JoinTableNameOrAlias")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IDColumnName() As String
        Get
            Return Me.iDColumnNameField
        End Get
        Set
            Me.iDColumnNameField = value
            Me.RaisePropertyChanged("IDColumnName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property OrderByIDSet() As Boolean
        Get
            Return Me.orderByIDSetField
        End Get
        Set
            Me.orderByIDSetField = value
            Me.RaisePropertyChanged("OrderByIDSet")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(IDSetJoinType.Inner)>  _
    Public Property JoinType() As IDSetJoinType
        Get
            Return Me.joinTypeField
        End Get
        Set
            Me.joinTypeField = value
            Me.RaisePropertyChanged("JoinType")
        End Set
    End Property
    
    ''' <summary>
    ''' The order of the two attributes on this property does not affect serialization. It behaves
    ''' like OrderByIDSet: written only when True.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property UseAsOfDate() As Boolean
        Get
            Return Me.useAsOfDateField
        End Get
        Set
            Me.useAsOfDateField = value
            Me.RaisePropertyChanged("UseAsOfDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(IDSetJoinExecuteAsType.Owner)>  _
    Public Property ExecuteAs() As IDSetJoinExecuteAsType
        Get
            Return Me.executeAsField
        End Get
        Set
            Me.executeAsField = value
            Me.RaisePropertyChanged("ExecuteAs")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Same raise helper as in the other classes here. Each IDSetJoin instance notifies its own
        ' handlers only.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_configurationdata")>  _
Partial Public Class ConfigurationDataSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Typed as Object because it holds one of two unrelated implementation types, chosen by the
    ''' attributes on Item.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' The import component is a separate element (Order 1), independent of whichever export
    ''' implementation Item holds.
    ''' </summary>
    Private cLRImportImplementationField As CLRCustomImportComponentType
    
    Private item1Field As ChildTableListType
    
    ''' <summary>
    ''' Records which of the two element names Item1 was read from or should be written as. It is
    ''' needed because both choices share one type.
    ''' </summary>
    Private item1ElementNameField As Item1ChoiceType
    
    ''' <summary>
    ''' A Nothing array omits the ColumnsToExclude wrapper entirely. An empty array writes an empty
    ''' wrapper.
    ''' </summary>
    Private columnsToExcludeField() As ColumnToExcludeType
    
    Private parentTableNameField As String
    
    ''' <summary>
    ''' Starts as "ID" to match the DefaultValue on PrimaryKeyColumnName.
    ''' </summary>
    Private primaryKeyColumnNameField As String = "ID"
    
    ''' <summary>
    ''' Starts True to match the DefaultValue on IncludeChildTables.
    ''' </summary>
    Private includeChildTablesField As Boolean = true
    
    Private displayNameField As String
    
    Private description1Field As String
    
    Private configurationDataFolderField As String
    
    ''' <summary>
    ''' XmlSerializer picks the element name from the runtime type. A CLRExportImplementationType is
    ''' written as CLRExportImplementation, and a TableValuedFunctionImplementationType as
    ''' TableValuedFunctionImplementation. Reading maps each name back to its type. Assigning an
    ''' object of any other type makes serialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CLRExportImplementation", GetType(CLRExportImplementationType), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("TableValuedFunctionImplementation", GetType(TableValuedFunctionImplementationType), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CLRImportImplementation() As CLRCustomImportComponentType
        Get
            Return Me.cLRImportImplementationField
        End Get
        Set
            Me.cLRImportImplementationField = value
            Me.RaisePropertyChanged("CLRImportImplementation")
        End Set
    End Property
    
    ''' <summary>
    ''' Both element names map to ChildTableListType, so the type alone cannot pick one.
    ''' XmlChoiceIdentifier makes the serializer take the name from Item1ElementName when writing
    ''' and set Item1ElementName when reading. Code that assigns Item1 must set Item1ElementName to
    ''' match.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ChildTablesToExclude", GetType(ChildTableListType), Order:=2),  _
     System.Xml.Serialization.XmlElementAttribute("ChildTablesToInclude", GetType(ChildTableListType), Order:=2),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("Item1ElementName")>  _
    Public Property Item1() As ChildTableListType
        Get
            Return Me.item1Field
        End Get
        Set
            Me.item1Field = value
            Me.RaisePropertyChanged("Item1")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this property out of the XML itself, so its Order value has no effect. The
    ''' property only steers Item1's element name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Item1ElementName() As Item1ChoiceType
        Get
            Return Me.item1ElementNameField
        End Get
        Set
            Me.item1ElementNameField = value
            Me.RaisePropertyChanged("Item1ElementName")
        End Set
    End Property
    
    ''' <summary>
    ''' Each array entry is written as a ColumnToExclude child inside a ColumnsToExclude wrapper, in
    ''' array order.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ColumnToExclude", IsNullable:=false)>  _
    Public Property ColumnsToExclude() As ColumnToExcludeType()
        Get
            Return Me.columnsToExcludeField
        End Get
        Set
            Me.columnsToExcludeField = value
            Me.RaisePropertyChanged("ColumnsToExclude")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute and omitted when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ParentTableName() As String
        Get
            Return Me.parentTableNameField
        End Get
        Set
            Me.parentTableNameField = value
            Me.RaisePropertyChanged("ParentTableName")
        End Set
    End Property
    
    ''' <summary>
    ''' For example, a spec whose key column is "ID" writes no PrimaryKeyColumnName attribute. A
    ''' value of "RecordID" is written out. A document without the attribute reads back as "ID".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("ID")>  _
    Public Property PrimaryKeyColumnName() As String
        Get
            Return Me.primaryKeyColumnNameField
        End Get
        Set
            Me.primaryKeyColumnNameField = value
            Me.RaisePropertyChanged("PrimaryKeyColumnName")
        End Set
    End Property
    
    ''' <summary>
    ''' The attribute appears in the XML only when the value is False, because True is both the
    ''' initial value and the DefaultValue.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property IncludeChildTables() As Boolean
        Get
            Return Me.includeChildTablesField
        End Get
        Set
            Me.includeChildTablesField = value
            Me.RaisePropertyChanged("IncludeChildTables")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DisplayName() As String
        Get
            Return Me.displayNameField
        End Get
        Set
            Me.displayNameField = value
            Me.RaisePropertyChanged("DisplayName")
        End Set
    End Property
    
    ''' <summary>
    ''' The XML attribute is named Description even though the property is Description1. Renaming
    ''' the property leaves the XML unchanged, but the notification string below must follow the
    ''' property name.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute("Description")>  _
    Public Property Description1() As String
        Get
            Return Me.description1Field
        End Get
        Set
            Me.description1Field = value
            Me.RaisePropertyChanged("Description1")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as a plain attribute with no default. It is omitted when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ConfigurationDataFolder() As String
        Get
            Return Me.configurationDataFolderField
        End Get
        Set
            Me.configurationDataFolderField = value
            Me.RaisePropertyChanged("ConfigurationDataFolder")
        End Set
    End Property
End Class

''' <summary>
''' One of the two types that ConfigurationDataSpec.Item can hold. It carries a CLR export
''' component, optional parameter-form metadata, its own key column name and a ReturnsExportXml
''' flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_configurationdata")>  _
Public Class CLRExportImplementationType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private cLRCustomExportComponentField As CLRCatalogImplementation
    
    Private exportParametersFormMetaDataField As ExportParametersFormMetaDataType
    
    ''' <summary>
    ''' This key column name is separate from ConfigurationDataSpec.PrimaryKeyColumnName and has no
    ''' DefaultValue. It is written only when not Nothing, and nothing here fills it in from the
    ''' parent.
    ''' </summary>
    Private primaryKeyColumnNameField As String
    
    ''' <summary>
    ''' Starts False to match the DefaultValue on ReturnsExportXml, so the attribute appears in the
    ''' XML only when True.
    ''' </summary>
    Private returnsExportXmlField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CLRCustomExportComponent() As CLRCatalogImplementation
        Get
            Return Me.cLRCustomExportComponentField
        End Get
        Set
            Me.cLRCustomExportComponentField = value
            Me.RaisePropertyChanged("CLRCustomExportComponent")
        End Set
    End Property
    
    ''' <summary>
    ''' Shares ExportParametersFormMetaDataType with TableValuedFunctionImplementationType, so both
    ''' export kinds describe their parameter forms the same way.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ExportParametersFormMetaData() As ExportParametersFormMetaDataType
        Get
            Return Me.exportParametersFormMetaDataField
        End Get
        Set
            Me.exportParametersFormMetaDataField = value
            Me.RaisePropertyChanged("ExportParametersFormMetaData")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PrimaryKeyColumnName() As String
        Get
            Return Me.primaryKeyColumnNameField
        End Get
        Set
            Me.primaryKeyColumnNameField = value
            Me.RaisePropertyChanged("PrimaryKeyColumnName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReturnsExportXml() As Boolean
        Get
            Return Me.returnsExportXmlField
        End Get
        Set
            Me.returnsExportXmlField = value
            Me.RaisePropertyChanged("ReturnsExportXml")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Wraps a single FormMetaData element. This adds a named wrapper level in the XML between an
''' export implementation and its form metadata.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_configurationdata")>  _
Public Class ExportParametersFormMetaDataType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the form metadata object read from or written to the inner element. It is omitted from
    ''' the XML when Nothing.
    ''' </summary>
    Private formMetaDataField As FormMetaData
    
    ''' <summary>
    ''' This element is in bb_dorvetec_commontypes although the enclosing type is in
    ''' bb_dorvetec_configurationdata. An incoming FormMetaData element in any other namespace is
    ''' not bound to this property.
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' The other type that ConfigurationDataSpec.Item can hold. It supplies the function's creation SQL
''' and name instead of a CLR component.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_configurationdata")>  _
Public Class TableValuedFunctionImplementationType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Element content, so the SQL text is escaped on writing and restored on reading, as with
    ''' CreateProcedureSQL.
    ''' </summary>
    Private createTableValuedFunctionSQLField As String
    
    Private exportParametersFormMetaDataField As ExportParametersFormMetaDataType
    
    Private primaryKeyColumnNameField As String
    
    ''' <summary>
    ''' Starts False to match the DefaultValue on UseAsSourceTable, so the attribute appears only
    ''' when True.
    ''' </summary>
    Private useAsSourceTableField As Boolean = false
    
    Private dBFunctionNameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CreateTableValuedFunctionSQL() As String
        Get
            Return Me.createTableValuedFunctionSQLField
        End Get
        Set
            Me.createTableValuedFunctionSQLField = value
            Me.RaisePropertyChanged("CreateTableValuedFunctionSQL")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ExportParametersFormMetaData() As ExportParametersFormMetaDataType
        Get
            Return Me.exportParametersFormMetaDataField
        End Get
        Set
            Me.exportParametersFormMetaDataField = value
            Me.RaisePropertyChanged("ExportParametersFormMetaData")
        End Set
    End Property
    
    ''' <summary>
    ''' Like the CLR export type's key column, this has no default and is independent of the parent
    ''' spec's PrimaryKeyColumnName.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PrimaryKeyColumnName() As String
        Get
            Return Me.primaryKeyColumnNameField
        End Get
        Set
            Me.primaryKeyColumnNameField = value
            Me.RaisePropertyChanged("PrimaryKeyColumnName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseAsSourceTable() As Boolean
        Get
            Return Me.useAsSourceTableField
        End Get
        Set
            Me.useAsSourceTableField = value
            Me.RaisePropertyChanged("UseAsSourceTable")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute and omitted when Nothing. Nothing in this class links it to the
    ''' function name inside CreateTableValuedFunctionSQL.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DBFunctionName() As String
        Get
            Return Me.dBFunctionNameField
        End Get
        Set
            Me.dBFunctionNameField = value
            Me.RaisePropertyChanged("DBFunctionName")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Wraps the CLR component used for import. ConfigurationDataSpec holds it in
''' CLRImportImplementation, which is separate from the export choice in Item.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_configurationdata")>  _
Public Class CLRCustomImportComponentType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private cLRCustomImportComponentField As CLRCatalogImplementation
    
    ''' <summary>
    ''' The single child element carries Order 0. Adding another element member would require giving
    ''' it an Order as well.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CLRCustomImportComponent() As CLRCatalogImplementation
        Get
            Return Me.cLRCustomImportComponentField
        End Get
        Set
            Me.cLRCustomImportComponentField = value
            Me.RaisePropertyChanged("CLRCustomImportComponent")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Notifications from this wrapper reach only its own handlers. A change to
        ' CLRCustomImportComponent does not raise PropertyChanged on the enclosing
        ' ConfigurationDataSpec.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
