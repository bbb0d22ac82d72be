Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.ServiceModel


''' <summary>
''' Holds a single URL for an external web resource; the value is written as the Url XML attribute
''' of the element that contains this object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ExternalResourceWebUI
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing field for Url; it stays Nothing until it is set or deserialized, and a Nothing value
    ''' leaves the attribute out of the XML.
    ''' </summary>
    Private urlField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Url() As String
        Get
            Return Me.urlField
        End Get
        Set
            ' The value is stored before the event is raised, so a handler that reads Url back
            ' inside PropertyChanged already sees the new value; swapping these two lines would
            ' hand handlers the old value.
            Me.urlField = value
            ' The event fires on every assignment, even when the new value equals the old one,
            ' because the setter does no comparison.
            Me.RaisePropertyChanged("Url")
        End Set
    End Property
    
    ''' <summary>
    ''' Raised by every property setter in this class, so bound UI or listeners can refresh after a
    ''' property changes or after XmlSerializer fills the object on read.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Shared by all setters; RaiseEvent does nothing when no handler is attached, so setting
    ''' properties on a fresh object with no listeners is harmless.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' A new PropertyChangedEventArgs is created on each call, and the name passed in must
        ' match the property's real name for binding to work.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes a named group of fields with an ID and a caption that can be plain text or looked up
''' through a resource key.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class FieldGroup
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Ordered list of field names; Nothing means no list has been set or read, which is different
    ''' from an empty array.
    ''' </summary>
    Private fieldsField() As String
    
    Private idField As String
    
    Private captionField As String
    
    ''' <summary>
    ''' Starts as the empty string so that it matches DefaultValue(""), and the serializer then
    ''' leaves CaptionResourceKey out until a non-empty key is set.
    ''' </summary>
    Private captionResourceKeyField As String = ""
    
    ''' <summary>
    ''' Serialized as a Fields wrapper element holding one Field child per entry; because IsNullable
    ''' is false, Nothing entries in the array are not written as nil elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=false)>  _
    Public Property Fields() As String()
        Get
            Return Me.fieldsField
        End Get
        Set
            Me.fieldsField = value
            Me.RaisePropertyChanged("Fields")
        End Set
    End Property
    
    ''' <summary>
    ''' ID and Caption are XML attributes, so each is a single string value on the FieldGroup
    ''' element with no child structure.
    ''' </summary>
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
    ''' DefaultValue("") makes XmlSerializer skip this attribute when the value is the empty string,
    ''' and on read a missing attribute leaves the field at its "" initializer.
    ''' </summary>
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes a UI tab with an ID and a caption that can be plain text or a resource key; it has the
''' same caption pair as FieldGroup but no field list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UITab
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As String
    
    Private captionField As String
    
    ''' <summary>
    ''' Initialized to "" to agree with DefaultValue(""), so an untouched tab writes no
    ''' CaptionResourceKey attribute.
    ''' </summary>
    Private captionResourceKeyField As String = ""
    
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
    ''' An empty key is omitted on write and restored as "" on read; a non-empty key is written as
    ''' is.
    ''' </summary>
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Root description of one UI action: its identity, caption and description text or resource keys,
''' an image key, a client-availability flag, and the specific action payload held in Item.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UIActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Typed as Object because it holds one of several unrelated descriptor classes; the mapping on
    ''' the Item property decides which ones the serializer accepts.
    ''' </summary>
    Private itemField As Object
    
    Private actionIDField As String
    
    Private captionField As String
    
    ''' <summary>
    ''' Both resource-key fields start as "" to match their DefaultValue("") attributes, so they are
    ''' written only when set to something else.
    ''' </summary>
    Private captionResourceKeyField As String = ""
    
    Private descriptionField As String
    
    Private descriptionResourceKeyField As String = ""
    
    Private imageKeyField As String
    
    ''' <summary>
    ''' Starts True to match DefaultValue(true): an action is marked available to the client unless
    ''' the XML sets AvailableToClient="false".
    ''' </summary>
    Private availableToClientField As Boolean = true
    
    ''' <summary>
    ''' Choice mapping: on read, the element name picks the class to create, for example a Timer
    ''' element yields a TimerUIActionDescriptor; on write, the runtime type of Item picks the
    ''' element name. All twelve share Order 0 because they fill one slot.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ShowEditQueryForm", GetType(ShowEditQueryFormUIActionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowEditExportDefinitionForm", GetType(ShowEditExportDefinitionFormUIActionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowPage", GetType(ShowPageUIActionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowDataForm", GetType(ShowDataFormUIActionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowCustomForm", GetType(ShowCustomFormUIActionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowWebPage", GetType(ShowWebPageUIActionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowAddForm", GetType(ShowAddFormUIActionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("Timer", GetType(TimerUIActionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowSearch", GetType(ShowSearchFormUIActionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowReportForm", GetType(ShowReportFormUIActionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowAddExportDefinitionForm", GetType(ShowAddExportDefinitionFormUIActionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowAddQueryForm", GetType(ShowAddQueryFormUIActionDescriptor), Order:=0)>  _
    Public Property Item() As Object
        Get
            ' Callers must check the runtime type of the returned object, because the declared
            ' type is Object and any of the mapped descriptor classes may come back.
            Return Me.itemField
        End Get
        Set
            ' The setter accepts any object; if its type is not one of the mapped classes, nothing
            ' fails here and the error surfaces only when XmlSerializer writes the object.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' ActionID, Caption, Description and ImageKey are plain string attributes with no default, so
    ''' they are written whenever they are not Nothing.
    ''' </summary>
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
    ''' The description follows the same text-or-resource-key pairing as the caption, and an empty
    ''' key is omitted on write.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DescriptionResourceKey() As String
        Get
            Return Me.descriptionResourceKeyField
        End Get
        Set
            Me.descriptionResourceKeyField = value
            Me.RaisePropertyChanged("DescriptionResourceKey")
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
    ''' DefaultValue(true) means only a False value is written out; a document without the attribute
    ''' reads back as True from the field initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AvailableToClient() As Boolean
        Get
            Return Me.availableToClientField
        End Get
        Set
            Me.availableToClientField = value
            Me.RaisePropertyChanged("AvailableToClient")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Payload for an action that opens a form to add an export definition, optionally limited to
''' certain record types and tied to a query view.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ShowAddExportDefinitionFormUIActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as an AllowedRecordTypes wrapper with RecordType children; Nothing means no
    ''' restriction list was given.
    ''' </summary>
    Private allowedRecordTypesField() As String
    
    Private recordTypeField As String
    
    ''' <summary>
    ''' Guid is a value type, so this field is Guid.Empty until it is set; whether it goes to XML is
    ''' controlled by the Specified flag below.
    ''' </summary>
    Private queryViewIdField As System.Guid
    
    ''' <summary>
    ''' Follows the XmlSerializer propertyNameSpecified convention: it is set to True on read when
    ''' the QueryViewId attribute is present, and the attribute is written only while it is True.
    ''' </summary>
    Private queryViewIdFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlArrayItemAttribute("RecordType", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property AllowedRecordTypes() As String()
        Get
            Return Me.allowedRecordTypesField
        End Get
        Set
            Me.allowedRecordTypesField = value
            Me.RaisePropertyChanged("AllowedRecordTypes")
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
    ''' Setting QueryViewId alone does not set QueryViewIdSpecified, so callers must set both or the
    ''' Guid is dropped when the object is written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property QueryViewId() As System.Guid
        Get
            Return Me.queryViewIdField
        End Get
        Set
            Me.queryViewIdField = value
            Me.RaisePropertyChanged("QueryViewId")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML; the serializer still uses it through the
    ''' naming convention to decide about QueryViewId.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QueryViewIdSpecified() As Boolean
        Get
            Return Me.queryViewIdFieldSpecified
        End Get
        Set
            Me.queryViewIdFieldSpecified = value
            Me.RaisePropertyChanged("QueryViewIdSpecified")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Payload for an action that opens an add form, identified by a data form instance Guid, with an
''' optional context value and linked field ID.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowAddFormUIActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private actionContextField As String
    
    Private dataFormInstanceIDField As System.Guid
    
    Private linkedFieldIdField As String
    
    ''' <summary>
    ''' ActionContext is a child element rather than an attribute, so it can carry text that would
    ''' be awkward in an attribute; Nothing omits the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ActionContext() As String
        Get
            Return Me.actionContextField
        End Get
        Set
            Me.actionContextField = value
            Me.RaisePropertyChanged("ActionContext")
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike QueryViewId above, this Guid has no Specified flag or default, so it is always
    ''' written, as Guid.Empty when it was never set.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LinkedFieldId() As String
        Get
            Return Me.linkedFieldIdField
        End Get
        Set
            Me.linkedFieldIdField = value
            Me.RaisePropertyChanged("LinkedFieldId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Payload for an action that opens a form to add a query, with settings for the query type,
''' allowed record types and how selections are created and shown.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowAddQueryFormUIActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private allowedRecordTypesField() As String
    
    ''' <summary>
    ''' Field initializers set the values a freshly built object or a document without these
    ''' attributes ends up with: QueryType None, selection creation required on save, Dynamic
    ''' selection type, and the two display flags off.
    ''' </summary>
    Private queryTypeField As ActionQueryType = ActionQueryType.None
    
    Private requireSelectionCreationOnSaveField As Boolean = true
    
    Private defaultSelectionTypeField As SelectionType = SelectionType.Dynamic
    
    Private includeSelectionInQueryDesignerField As Boolean = false
    
    Private hideSelectionSettingsField As Boolean = false
    
    <System.Xml.Serialization.XmlArrayItemAttribute("RecordType", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property AllowedRecordTypes() As String()
        Get
            Return Me.allowedRecordTypesField
        End Get
        Set
            Me.allowedRecordTypesField = value
            Me.RaisePropertyChanged("AllowedRecordTypes")
        End Set
    End Property
    
    ''' <summary>
    ''' DefaultValue(0) is compared against the property value on write to decide whether the
    ''' QueryType attribute is left out.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property QueryType() As ActionQueryType
        Get
            Return Me.queryTypeField
        End Get
        Set
            Me.queryTypeField = value
            Me.RaisePropertyChanged("QueryType")
        End Set
    End Property
    
    ''' <summary>
    ''' Only a False value is written, since True matches both the initializer and
    ''' DefaultValue(true).
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property RequireSelectionCreationOnSave() As Boolean
        Get
            Return Me.requireSelectionCreationOnSaveField
        End Get
        Set
            Me.requireSelectionCreationOnSaveField = value
            Me.RaisePropertyChanged("RequireSelectionCreationOnSave")
        End Set
    End Property
    
    ''' <summary>
    ''' The attribute is omitted on write when the value matches DefaultValue(0); on read a missing
    ''' attribute leaves the initializer's SelectionType.Dynamic in place.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property DefaultSelectionType() As SelectionType
        Get
            Return Me.defaultSelectionTypeField
        End Get
        Set
            Me.defaultSelectionTypeField = value
            Me.RaisePropertyChanged("DefaultSelectionType")
        End Set
    End Property
    
    ''' <summary>
    ''' Both display flags default to False, so each is written only when set to True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IncludeSelectionInQueryDesigner() As Boolean
        Get
            Return Me.includeSelectionInQueryDesignerField
        End Get
        Set
            Me.includeSelectionInQueryDesignerField = value
            Me.RaisePropertyChanged("IncludeSelectionInQueryDesigner")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HideSelectionSettings() As Boolean
        Get
            Return Me.hideSelectionSettingsField
        End Get
        Set
            Me.hideSelectionSettingsField = value
            Me.RaisePropertyChanged("HideSelectionSettings")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Payload for an action that opens a custom form, defined either directly by a model component or
''' indirectly through a factory component.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ShowCustomFormUIActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private itemField As Object
    
    Private linkedFieldIdField As String
    
    ''' <summary>
    ''' Choice of two: on read a ModelComponent element yields a ComponentIdentifier and a
    ''' ModelFactoryComponent element yields a ModelFactoryComponent; on write the runtime type of
    ''' Item picks the element name, and any other type fails at write time.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ModelComponent", GetType(ComponentIdentifier), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ModelFactoryComponent", GetType(ModelFactoryComponent), Order:=0)>  _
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
    ''' LinkedFieldId is an optional attribute; Nothing leaves it out.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LinkedFieldId() As String
        Get
            Return Me.linkedFieldIdField
        End Get
        Set
            Me.linkedFieldIdField = value
            Me.RaisePropertyChanged("LinkedFieldId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Wraps a ComponentIdentifier naming a factory component, so that ShowCustomFormUIActionDescriptor
''' can tell a factory from a direct model component by type alone.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ModelFactoryComponent
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private factoryComponentField As ComponentIdentifier
    
    ''' <summary>
    ''' Written as a FactoryComponent child element; Nothing omits it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FactoryComponent() As ComponentIdentifier
        Get
            Return Me.factoryComponentField
        End Get
        Set
            Me.factoryComponentField = value
            Me.RaisePropertyChanged("FactoryComponent")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Payload for an action that opens an existing data form; it has the same three members and XML
''' layout as ShowAddFormUIActionDescriptor, and only the element name in UIActionDescriptor tells
''' the two apart.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ShowDataFormUIActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private actionContextField As String
    
    Private dataFormInstanceIDField As System.Guid
    
    Private linkedFieldIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ActionContext() As String
        Get
            Return Me.actionContextField
        End Get
        Set
            Me.actionContextField = value
            Me.RaisePropertyChanged("ActionContext")
        End Set
    End Property
    
    ''' <summary>
    ''' Always written as an attribute because a Guid has no Nothing value here; an unset ID appears
    ''' as Guid.Empty.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LinkedFieldId() As String
        Get
            Return Me.linkedFieldIdField
        End Get
        Set
            Me.linkedFieldIdField = value
            Me.RaisePropertyChanged("LinkedFieldId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Payload for an action that opens a form to edit an export definition; its only setting is the
''' optional linked field ID attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowEditExportDefinitionFormUIActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private linkedFieldIdField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LinkedFieldId() As String
        Get
            Return Me.linkedFieldIdField
        End Get
        Set
            Me.linkedFieldIdField = value
            Me.RaisePropertyChanged("LinkedFieldId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' As in the other classes, this runs only from the setter, once per assignment, whether or not
    ''' any handler is attached.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
