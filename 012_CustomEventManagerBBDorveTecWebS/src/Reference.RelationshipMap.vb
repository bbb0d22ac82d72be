' Defines XML-serializable data classes for row add and edit extensions, a map entity
' specification, and a relationship map with its data-list source and node actions. Each class
' keeps its values in private fields behind properties, and every setter stores the value and then
' raises PropertyChanged with the property's name, even when the new value equals the old one.
' XmlSerializer shapes the data path: element members are written in their declared Order, scalar
' settings become attributes, and properties with DefaultValueAttribute are omitted while they
' still hold their field initializer's value. The classes nest into trees: RelationshipMapSpec
' holds a RelationshipMapDataSource, whose data list carries NodeActions with ShowPage descriptors
' and an action context, while CommitRowExtension pairs a commit add row with a commit edit row.
' Option Strict Off allows implicit narrowing conversions and late binding in this file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Xml.Serialization


''' <summary>
''' XmlIncludeAttribute registers CommitAddRowExtension with the serializer, so a member typed as
''' AddRowExtension can hold the derived instance; it is then written with an xsi:type attribute
''' naming the derived type and read back as that type. Without it, XmlSerializer throws when it
''' meets the derived instance through a base-typed member, because the type was not expected.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtypeextension"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CommitAddRowExtension)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AddRowExtension
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing until assigned; XmlSerializer leaves out a null element member when writing, so no
    ''' SaveImplementation element appears in that case.
    ''' </summary>
    Private saveImplementationField As SPUpdateDataForm
    
    Private dataFormTemplateIDField As System.Guid
    
    Private dataFormInstanceIDField As System.Guid
    
    ''' <summary>
    ''' Order:=0 places SaveImplementation first in the element sequence. XmlSerializer rejects a
    ''' type where only some element members carry Order, so any element member added here needs an
    ''' Order too.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SaveImplementation() As SPUpdateDataForm
        Get
            Return Me.saveImplementationField
        End Get
        Set
            Me.saveImplementationField = value
            ' The event fires after the field is stored, so a handler that reads
            ' SaveImplementation sees the new value.
            Me.RaisePropertyChanged("SaveImplementation")
        End Set
    End Property
    
    ''' <summary>
    ''' This Guid attribute has no DefaultValue and no Specified companion, so it is written on
    ''' every serialization; a document that lacks it leaves the field as the reader's new instance
    ''' had it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataFormTemplateID() As System.Guid
        Get
            Return Me.dataFormTemplateIDField
        End Get
        Set
            Me.dataFormTemplateIDField = value
            Me.RaisePropertyChanged("DataFormTemplateID")
        End Set
    End Property
    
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
    ''' Field-like event; VB's RaiseEvent does nothing when no handler is attached, so the setters
    ''' work without subscribers.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so CommitAddRowExtension's setters can raise the same event under their own
    ''' property names. Handlers receive the exact string passed here, so renaming a property means
    ''' changing its literal as well.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Adds only attributes to AddRowExtension, so the element sequence stays the inherited
''' SaveImplementation alone, and the new attributes are written alongside the inherited ones.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtypeextension")>  _
Public Class CommitAddRowExtension
    Inherits AddRowExtension
    
    ''' <summary>
    ''' A null string is not written as an attribute, so ContextRecordType and RecordIDParameter
    ''' appear in the XML only after they are assigned.
    ''' </summary>
    Private contextRecordTypeField As String
    
    Private recordIDParameterField As String
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordIDParameter() As String
        Get
            Return Me.recordIDParameterField
        End Get
        Set
            Me.recordIDParameterField = value
            Me.RaisePropertyChanged("RecordIDParameter")
        End Set
    End Property
End Class

''' <summary>
''' Follows the AddRowExtension pattern but with two child elements, LoadImplementation then
''' SaveImplementation; the XmlInclude lets members typed as EditRowExtension carry
''' CommitEditRowExtension instances with an xsi:type marker.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtypeextension"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CommitEditRowExtension)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class EditRowExtension
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private loadImplementationField As SPCatalogImplementation
    
    Private saveImplementationField As SPUpdateDataForm
    
    Private dataFormTemplateIDField As System.Guid
    
    Private dataFormInstanceIDField As System.Guid
    
    ''' <summary>
    ''' LoadImplementation is Order 0 and SaveImplementation Order 1, so the load element is always
    ''' written before the save element; swapping the values swaps their order in the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property LoadImplementation() As SPCatalogImplementation
        Get
            Return Me.loadImplementationField
        End Get
        Set
            Me.loadImplementationField = value
            Me.RaisePropertyChanged("LoadImplementation")
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataFormTemplateID() As System.Guid
        Get
            Return Me.dataFormTemplateIDField
        End Get
        Set
            Me.dataFormTemplateIDField = value
            Me.RaisePropertyChanged("DataFormTemplateID")
        End Set
    End Property
    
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
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Adds one attribute, EditLoadField, to the edit-row members. When it travels through a member
''' typed as EditRowExtension, it keeps its own type only because the base class names it in
''' XmlInclude.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtypeextension")>  _
Public Class CommitEditRowExtension
    Inherits EditRowExtension
    
    Private editLoadFieldField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property EditLoadField() As String
        Get
            Return Me.editLoadFieldField
        End Get
        Set
            Me.editLoadFieldField = value
            Me.RaisePropertyChanged("EditLoadField")
        End Set
    End Property
End Class

''' <summary>
''' Groups one commit add row and one commit edit row as ordered child elements, AddRow before
''' EditRow. Either may be Nothing, and that element is then left out. Both members are typed as the
''' derived classes directly, so no xsi:type marker is written for them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtypeextension")>  _
Public Class CommitRowExtension
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private addRowField As CommitAddRowExtension
    
    Private editRowField As CommitEditRowExtension
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AddRow() As CommitAddRowExtension
        Get
            Return Me.addRowField
        End Get
        Set
            Me.addRowField = value
            Me.RaisePropertyChanged("AddRow")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property EditRow() As CommitEditRowExtension
        Get
            Return Me.editRowField
        End Get
        Set
            Me.editRowField = value
            Me.RaisePropertyChanged("EditRow")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Map-entity specification built on CatalogBase. Its setters call a RaisePropertyChanged that is
''' not declared in this class, so they depend on the one CatalogBase provides. It has one child
''' element, SPMapEntity, and the rest are attributes, one of them namespace-qualified.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_mapentity")>  _
Public Class MapEntitySpec
    Inherits CatalogBase
    
    Private sPMapEntityField As SPMapEntity
    
    Private securityUIFolderField As String
    
    Private fromRecordTypeField As String
    
    Private mappedRecordTypeField As String
    
    Private addressRecordTypeField As String
    
    ''' <summary>
    ''' The initializers match the DefaultValueAttribute on ReturnsMultiple and IDIsSelectionID, so
    ''' a fresh instance writes neither attribute, and a document that omits them reads back as
    ''' False.
    ''' </summary>
    Private returnsMultipleField As Boolean = False
    
    Private iDIsSelectionIDField As Boolean = False
    
    Private searchListIDField As System.Guid
    
    Private addDataFormInstanceIDField As System.Guid
    
    ''' <summary>
    ''' Companion flag for AddDataFormInstanceID under XmlSerializer's Specified naming pattern.
    ''' While it is False, AddDataFormInstanceID is not written, and when the reader finds that
    ''' attribute it sets this flag to True.
    ''' </summary>
    Private addDataFormInstanceIDFieldSpecified As Boolean
    
    ''' <summary>
    ''' The initial value equals the DefaultValueAttribute on ImageKey, so the attribute is omitted
    ''' until ImageKey is changed; nameUIOverrideField below follows the same rule.
    ''' </summary>
    Private imageKeyField As String = ""
    
    Private nameUIOverrideField As String = ""
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SPMapEntity() As SPMapEntity
        Get
            Return Me.sPMapEntityField
        End Get
        Set
            Me.sPMapEntityField = value
            Me.RaisePropertyChanged("SPMapEntity")
        End Set
    End Property
    
    ''' <summary>
    ''' This is the only namespace-qualified attribute here. It is written with a prefix in
    ''' bb_dorvetec_commontypes, and an unprefixed SecurityUIFolder attribute is not read into it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="bb_dorvetec_commontypes")>  _
    Public Property SecurityUIFolder() As String
        Get
            Return Me.securityUIFolderField
        End Get
        Set
            Me.securityUIFolderField = value
            Me.RaisePropertyChanged("SecurityUIFolder")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FromRecordType() As String
        Get
            Return Me.fromRecordTypeField
        End Get
        Set
            Me.fromRecordTypeField = value
            Me.RaisePropertyChanged("FromRecordType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property MappedRecordType() As String
        Get
            Return Me.mappedRecordTypeField
        End Get
        Set
            Me.mappedRecordTypeField = value
            Me.RaisePropertyChanged("MappedRecordType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AddressRecordType() As String
        Get
            Return Me.addressRecordTypeField
        End Get
        Set
            Me.addressRecordTypeField = value
            Me.RaisePropertyChanged("AddressRecordType")
        End Set
    End Property
    
    ''' <summary>
    ''' DefaultValueAttribute only decides what XmlSerializer skips when writing and never sets the
    ''' field, which is why returnsMultipleField's initializer must match it. If they differed, a
    ''' False value would be dropped on write but read back as the initializer's value.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReturnsMultiple() As Boolean
        Get
            Return Me.returnsMultipleField
        End Get
        Set
            Me.returnsMultipleField = value
            Me.RaisePropertyChanged("ReturnsMultiple")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IDIsSelectionID() As Boolean
        Get
            Return Me.iDIsSelectionIDField
        End Get
        Set
            Me.iDIsSelectionIDField = value
            Me.RaisePropertyChanged("IDIsSelectionID")
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike AddDataFormInstanceID, SearchListID has no Specified flag, so it is written on every
    ''' serialization whether or not it was ever set.
    ''' </summary>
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
    
    ''' <summary>
    ''' Setting AddDataFormInstanceID does not set AddDataFormInstanceIDSpecified, so a caller must
    ''' set both or the value is dropped on serialization. Example: assign a Guid here while the
    ''' flag is still False and no attribute is written; set the flag to True and the next
    ''' serialization writes it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AddDataFormInstanceID() As System.Guid
        Get
            Return Me.addDataFormInstanceIDField
        End Get
        Set
            Me.addDataFormInstanceIDField = value
            Me.RaisePropertyChanged("AddDataFormInstanceID")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag from becoming an attribute of its own, yet the serializer still
    ''' finds it by its name, so renaming it breaks the pairing with AddDataFormInstanceID.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AddDataFormInstanceIDSpecified() As Boolean
        Get
            Return Me.addDataFormInstanceIDFieldSpecified
        End Get
        Set
            Me.addDataFormInstanceIDFieldSpecified = value
            Me.RaisePropertyChanged("AddDataFormInstanceIDSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ImageKey() As String
        Get
            Return Me.imageKeyField
        End Get
        Set
            Me.imageKeyField = value
            Me.RaisePropertyChanged("ImageKey")
        End Set
    End Property
    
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
End Class

''' <summary>
''' Holds only the load implementation for a MapEntitySpec, so the LoadImplementation element nests
''' one level down, inside the SPMapEntity element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_mapentity")>  _
Public Class SPMapEntity
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private loadImplementationField As SPCatalogImplementation
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property LoadImplementation() As SPCatalogImplementation
        Get
            Return Me.loadImplementationField
        End Get
        Set
            Me.loadImplementationField = value
            Me.RaisePropertyChanged("LoadImplementation")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Relationship-map specification on CatalogBase with two ordered child elements, ResourceFile then
''' DataSource, and three attributes; like MapEntitySpec, its setters depend on CatalogBase for
''' RaisePropertyChanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_relationshipmap")>  _
Public Class RelationshipMapSpec
    Inherits CatalogBase
    
    Private resourceFileField As ComponentIdentifier
    
    Private dataSourceField As RelationshipMapDataSource
    
    Private contextRecordTypeField As String
    
    ''' <summary>
    ''' showFiltersField starts False and showRelationshipMapFilterCaptionField starts True, each
    ''' matching its DefaultValueAttribute. So ShowRelationshipMapFilterCaption reads True unless a
    ''' document carries it as false, and only that non-default value is ever written.
    ''' </summary>
    Private showFiltersField As Boolean = False
    
    Private showRelationshipMapFilterCaptionField As Boolean = True
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            Me.RaisePropertyChanged("ResourceFile")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DataSource() As RelationshipMapDataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
            Me.RaisePropertyChanged("DataSource")
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ShowFilters() As Boolean
        Get
            Return Me.showFiltersField
        End Get
        Set
            Me.showFiltersField = value
            Me.RaisePropertyChanged("ShowFilters")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property ShowRelationshipMapFilterCaption() As Boolean
        Get
            Return Me.showRelationshipMapFilterCaptionField
        End Get
        Set
            Me.showRelationshipMapFilterCaptionField = value
            Me.RaisePropertyChanged("ShowRelationshipMapFilterCaption")
        End Set
    End Property
End Class

''' <summary>
''' Holds the single data-list source for the map. DataList is Nothing on a fresh instance, so a
''' DataSource element with no child is written until a data list is assigned.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_relationshipmap")>  _
Public Class RelationshipMapDataSource
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private dataListField As RelationshipMapDataListDataSource
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataList() As RelationshipMapDataListDataSource
        Get
            Return Me.dataListField
        End Get
        Set
            Me.dataListField = value
            Me.RaisePropertyChanged("DataList")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Names a data list and which of its output fields feed each node setting. Each field-name
''' attribute starts at a fixed field name that matches its DefaultValueAttribute, so it is written
''' only after being changed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_relationshipmap")>  _
Public Class RelationshipMapDataListDataSource
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Array of actions offered on nodes; Nothing until assigned, and then no NodeActions wrapper
    ''' element is written.
    ''' </summary>
    Private nodeActionsField() As RelationshipMapDataListActionType
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' iDFieldIDField and nodeIDFieldIDField start equal, so unless a document sets one of them,
    ''' both attributes name the same field.
    ''' </summary>
    Private iDFieldIDField As String = "ID"
    
    Private nodeIDFieldIDField As String = "ID"
    
    Private titleFieldIDField As String = "TITLE"
    
    Private descriptionFieldIDField As String = "DESCRIPTION"
    
    Private imageKeyFieldIDField As String = "IMAGEKEY"
    
    Private strengthFieldIDField As String = "STRENGTH"
    
    Private isRootFieldIDField As String = "ISROOT"
    
    ''' <summary>
    ''' XmlArray with Order:=0 writes a NodeActions wrapper element whose children are named Action,
    ''' one per array entry; IsNullable:=false means a null entry is not written as an xsi:nil
    ''' Action element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=false)>  _
    Public Property NodeActions() As RelationshipMapDataListActionType()
        Get
            ' The getter returns the stored array itself, so replacing an entry in place raises no
            ' PropertyChanged; only assigning a new array does.
            Return Me.nodeActionsField
        End Get
        Set
            Me.nodeActionsField = value
            Me.RaisePropertyChanged("NodeActions")
        End Set
    End Property
    
    ''' <summary>
    ''' ID has no default and no Specified flag, so it is written on every serialization.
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
    
    ''' <summary>
    ''' Example: a fresh instance serializes with no IDFieldID attribute; setting IDFieldID to
    ''' "RECORDID" writes IDFieldID="RECORDID", and reading a document without the attribute leaves
    ''' the initializer's value in place, because the reader builds a new instance first.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("ID")>  _
    Public Property IDFieldID() As String
        Get
            Return Me.iDFieldIDField
        End Get
        Set
            Me.iDFieldIDField = value
            Me.RaisePropertyChanged("IDFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("ID")>  _
    Public Property NodeIDFieldID() As String
        Get
            Return Me.nodeIDFieldIDField
        End Get
        Set
            Me.nodeIDFieldIDField = value
            Me.RaisePropertyChanged("NodeIDFieldID")
        End Set
    End Property
    
    ''' <summary>
    ''' The check against DefaultValue compares values, so explicitly assigning "TITLE" still writes
    ''' nothing. Assigning Nothing also writes nothing, because null attributes are skipped, and a
    ''' later read then restores "TITLE" from the initializer, so Nothing does not survive a round
    ''' trip.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("TITLE")>  _
    Public Property TitleFieldID() As String
        Get
            Return Me.titleFieldIDField
        End Get
        Set
            Me.titleFieldIDField = value
            Me.RaisePropertyChanged("TitleFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("DESCRIPTION")>  _
    Public Property DescriptionFieldID() As String
        Get
            Return Me.descriptionFieldIDField
        End Get
        Set
            Me.descriptionFieldIDField = value
            Me.RaisePropertyChanged("DescriptionFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("IMAGEKEY")>  _
    Public Property ImageKeyFieldID() As String
        Get
            Return Me.imageKeyFieldIDField
        End Get
        Set
            Me.imageKeyFieldIDField = value
            Me.RaisePropertyChanged("ImageKeyFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("STRENGTH")>  _
    Public Property StrengthFieldID() As String
        Get
            Return Me.strengthFieldIDField
        End Get
        Set
            Me.strengthFieldIDField = value
            Me.RaisePropertyChanged("StrengthFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("ISROOT")>  _
    Public Property IsRootFieldID() As String
        Get
            Return Me.isRootFieldIDField
        End Get
        Set
            Me.isRootFieldIDField = value
            Me.RaisePropertyChanged("IsRootFieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One entry of NodeActions: an optional ShowPage element plus Name, Caption and VisibleFieldID
''' attributes, each written only when it is not Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_relationshipmap")>  _
Public Class RelationshipMapDataListActionType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private showPageField As RelationshipMapDataListShowPageActionDescriptor
    
    Private nameField As String
    
    Private captionField As String
    
    ''' <summary>
    ''' VisibleFieldID has no initializer or DefaultValue, unlike the field-name attributes of
    ''' RelationshipMapDataListDataSource, so it stays Nothing and unwritten until assigned.
    ''' </summary>
    Private visibleFieldIDField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ShowPage() As RelationshipMapDataListShowPageActionDescriptor
        Get
            Return Me.showPageField
        End Get
        Set
            Me.showPageField = value
            Me.RaisePropertyChanged("ShowPage")
        End Set
    End Property
    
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
    Public Property VisibleFieldID() As String
        Get
            Return Me.visibleFieldIDField
        End Get
        Set
            Me.visibleFieldIDField = value
            Me.RaisePropertyChanged("VisibleFieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Target of a ShowPage action: PageID and TabID attributes, both written on every serialization
''' since neither has a Specified flag, plus an ActionContext element when one is assigned.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_relationshipmap")>  _
Public Class RelationshipMapDataListShowPageActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private actionContextField As RelationshipMapDataListActionContext
    
    Private pageIDField As System.Guid
    
    Private tabIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ActionContext() As RelationshipMapDataListActionContext
        Get
            Return Me.actionContextField
        End Get
        Set
            Me.actionContextField = value
            Me.RaisePropertyChanged("ActionContext")
        End Set
    End Property
    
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
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Wraps the data-list field context so that it appears as a DataListField element inside
''' ActionContext; the element is left out while DataListField is Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_relationshipmap")>  _
Public Class RelationshipMapDataListActionContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private dataListFieldField As RelationshipMapDataListFieldActionContext
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataListField() As RelationshipMapDataListFieldActionContext
        Get
            Return Me.dataListFieldField
        End Get
        Set
            Me.dataListFieldField = value
            Me.RaisePropertyChanged("DataListField")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
