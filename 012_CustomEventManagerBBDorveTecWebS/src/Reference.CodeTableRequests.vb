' Defines the request messages for a web service API, one class per operation, covering code table
' entries, catalog browsing, business processes and batches. Each class derives from
' ServiceRequest and holds only that operation's inputs. Every property works the same way: the
' getter returns a private backing field, and the setter stores the new value and then calls the
' inherited RaisePropertyChanged with the property's own name. XmlSerializer attributes fix the
' wire shape. XmlElementAttribute Order sets the element sequence, XmlArrayAttribute wraps arrays,
' XmlAttributeAttribute writes scalars as XML attributes, and DefaultValueAttribute lets the
' serializer skip a value equal to its default. Field initializers match those defaults, so a new
' request writes only the members a caller changes.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Xml.Serialization



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CodeTableEntryGetIDRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Both members of this lookup request are strings with no initializer, so they start as
    ''' Nothing; XmlSerializer leaves out a Nothing string element rather than writing an empty one.
    ''' </summary>
    Private codeTableNameField As String
    
    Private descriptionField As String
    
    ''' <summary>
    ''' Order:=0 puts CodeTableName first. Once any element member of a class uses Order,
    ''' XmlSerializer requires every element member of that class to give one, so a property added
    ''' here needs Order:=2 or higher.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CodeTableName() As String
        Get
            ' Returns the field with no null check, so an unset CodeTableName reads as Nothing.
            Return Me.codeTableNameField
        End Get
        Set
            Me.codeTableNameField = value
            ' Runs after the store, so a handler that reads CodeTableName during the notification
            ' already sees the new value.
            Me.RaisePropertyChanged("CodeTableName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            ' The property name is passed as a plain string literal that the compiler does not
            ' check, so renaming Description means editing this literal too.
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CodeTableEntryGetDescriptionRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' This request has the same table-name-plus-key shape as the ID lookup, but the key here is a
    ''' Guid. A Guid is a value type and has no DefaultValueAttribute, so ID is always serialized,
    ''' even if it was never assigned.
    ''' </summary>
    Private codeTableNameField As String
    
    Private idField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CodeTableName() As String
        Get
            Return Me.codeTableNameField
        End Get
        Set
            Me.codeTableNameField = value
            Me.RaisePropertyChanged("CodeTableName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CodeTableEntryGetDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Here ID is Order 0 and CodeTableName is Order 1, the reverse of the description request.
    ''' Element order is set per class, so copy values between these requests by property name, not
    ''' by position.
    ''' </summary>
    Private idField As System.Guid
    
    Private codeTableNameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CodeTableName() As String
        Get
            Return Me.codeTableNameField
        End Get
        Set
            Me.codeTableNameField = value
            Me.RaisePropertyChanged("CodeTableName")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CodeTableEntryDeleteRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The delete request can name the table by CodeTableID, by CodeTableName, or by both. Both
    ''' Guids are always written, while CodeTableName is omitted as long as it is Nothing.
    ''' </summary>
    Private idField As System.Guid
    
    Private codeTableIDField As System.Guid
    
    Private codeTableNameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CodeTableID() As System.Guid
        Get
            Return Me.codeTableIDField
        End Get
        Set
            Me.codeTableIDField = value
            Me.RaisePropertyChanged("CodeTableID")
        End Set
    End Property
    
    ''' <summary>
    ''' CodeTableName is the third element here because two Guid elements come before it, unlike the
    ''' lookup requests where it comes first.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property CodeTableName() As String
        Get
            Return Me.codeTableNameField
        End Get
        Set
            Me.codeTableNameField = value
            Me.RaisePropertyChanged("CodeTableName")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CodeTableEntryAddRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The add request has seven element members ordered 0 to 6. The Guids ID and CodeTableID are
    ''' always written; the two strings are written only when not Nothing.
    ''' </summary>
    Private idField As System.Guid
    
    Private codeTableIDField As System.Guid
    
    Private codeTableNameField As String
    
    Private descriptionField As String
    
    ''' <summary>
    ''' Starts at -1 to match the DefaultValueAttribute on Sequence. For example, an add request
    ''' with Sequence never set writes no Sequence element, while setting Sequence to 3 writes it.
    ''' If the initializer and the attribute drifted apart, an untouched request would start sending
    ''' the field.
    ''' </summary>
    Private sequenceField As Integer = -1
    
    ''' <summary>
    ''' Matches DefaultValue(false) on Inactive, so only True reaches the XML.
    ''' </summary>
    Private inactiveField As Boolean = false
    
    Private codeTableSiteFilterField As CodeTableSiteFilter
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CodeTableID() As System.Guid
        Get
            Return Me.codeTableIDField
        End Get
        Set
            Me.codeTableIDField = value
            Me.RaisePropertyChanged("CodeTableID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property CodeTableName() As String
        Get
            Return Me.codeTableNameField
        End Get
        Set
            Me.codeTableNameField = value
            Me.RaisePropertyChanged("CodeTableName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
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
    ''' Changing the -1 here means changing the field initializer too; otherwise a
    ''' default-constructed object no longer equals the declared default and is serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4),  _
     System.ComponentModel.DefaultValueAttribute(-1)>  _
    Public Property Sequence() As Integer
        Get
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
            Me.RaisePropertyChanged("Sequence")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property Inactive() As Boolean
        Get
            Return Me.inactiveField
        End Get
        Set
            Me.inactiveField = value
            Me.RaisePropertyChanged("Inactive")
        End Set
    End Property
    
    ''' <summary>
    ''' CodeTableSiteFilter is the last element (Order 6), so any member added later needs Order 7
    ''' or higher.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property CodeTableSiteFilter() As CodeTableSiteFilter
        Get
            Return Me.codeTableSiteFilterField
        End Get
        Set
            Me.codeTableSiteFilterField = value
            Me.RaisePropertyChanged("CodeTableSiteFilter")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CatalogBrowserLoadCatalogItemRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' SourceInfo and ItemName have no defaults. The five Boolean flags below are each initialized
    ''' to the value their DefaultValueAttribute declares, so each flag goes on the wire only when
    ''' changed.
    ''' </summary>
    Private sourceInfoField As SourceInfo
    
    Private itemNameField As String
    
    ''' <summary>
    ''' Starts True, so setting ProcessDependencies to False writes the element and leaving it True
    ''' writes nothing.
    ''' </summary>
    Private processDependenciesField As Boolean = true
    
    Private trackLoadedItemsField As Boolean = true
    
    Private forceReloadField As Boolean = false
    
    ''' <summary>
    ''' ForceReloadDependencies starts True while ForceReload starts False. They are independent
    ''' fields, and nothing in this class links one to the other.
    ''' </summary>
    Private forceReloadDependenciesField As Boolean = true
    
    Private ignoreSsrsFailOnReportSpecDependencyField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SourceInfo() As SourceInfo
        Get
            Return Me.sourceInfoField
        End Get
        Set
            Me.sourceInfoField = value
            Me.RaisePropertyChanged("SourceInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ItemName() As String
        Get
            Return Me.itemNameField
        End Get
        Set
            Me.itemNameField = value
            Me.RaisePropertyChanged("ItemName")
        End Set
    End Property
    
    ''' <summary>
    ''' Keep DefaultValue(true) matched to the True initializer above; if the attribute said false,
    ''' every untouched request would start emitting ProcessDependencies as true.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property ProcessDependencies() As Boolean
        Get
            Return Me.processDependenciesField
        End Get
        Set
            Me.processDependenciesField = value
            Me.RaisePropertyChanged("ProcessDependencies")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property TrackLoadedItems() As Boolean
        Get
            Return Me.trackLoadedItemsField
        End Get
        Set
            Me.trackLoadedItemsField = value
            Me.RaisePropertyChanged("TrackLoadedItems")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ForceReload() As Boolean
        Get
            Return Me.forceReloadField
        End Get
        Set
            Me.forceReloadField = value
            Me.RaisePropertyChanged("ForceReload")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property ForceReloadDependencies() As Boolean
        Get
            Return Me.forceReloadDependenciesField
        End Get
        Set
            Me.forceReloadDependenciesField = value
            Me.RaisePropertyChanged("ForceReloadDependencies")
        End Set
    End Property
    
    ''' <summary>
    ''' IgnoreSsrsFailOnReportSpecDependency is the last element, Order 6, and is sent only when set
    ''' to True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IgnoreSsrsFailOnReportSpecDependency() As Boolean
        Get
            Return Me.ignoreSsrsFailOnReportSpecDependencyField
        End Get
        Set
            Me.ignoreSsrsFailOnReportSpecDependencyField = value
            Me.RaisePropertyChanged("IgnoreSsrsFailOnReportSpecDependency")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CatalogBrowserGetItemsRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The three filter arrays start as Nothing. XmlArrayAttribute writes each one as a wrapper
    ''' element with one child per item. A Nothing array is left out entirely, while an empty array
    ''' writes an empty wrapper.
    ''' </summary>
    Private filterTypesField() As CatalogItemType
    
    Private filterCatalogIDsField() As System.Guid
    
    Private filterInstanceIDsField() As System.Guid
    
    ''' <summary>
    ''' This flag and the two strings below are serialized as XML attributes, not elements, so they
    ''' take no Order; Order applies only to the element and array members.
    ''' </summary>
    Private includeItemXmlField As Boolean = false
    
    ''' <summary>
    ''' Starts as an empty string to equal DefaultValue(""), so a request with no source filter
    ''' writes no FilterSource attribute. Any non-empty text is written, and a Nothing value is also
    ''' left out.
    ''' </summary>
    Private filterSourceField As String = ""
    
    ''' <summary>
    ''' Same rule as FilterSource: only a non-empty FilterAuthor appears as an attribute.
    ''' </summary>
    Private filterAuthorField As String = ""
    
    ''' <summary>
    ''' XmlArrayAttribute accepts Order the same way XmlElementAttribute does, so these three arrays
    ''' take positions 0 to 2 among this class's elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property FilterTypes() As CatalogItemType()
        Get
            Return Me.filterTypesField
        End Get
        Set
            Me.filterTypesField = value
            Me.RaisePropertyChanged("FilterTypes")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property FilterCatalogIDs() As System.Guid()
        Get
            Return Me.filterCatalogIDsField
        End Get
        Set
            Me.filterCatalogIDsField = value
            Me.RaisePropertyChanged("FilterCatalogIDs")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
    Public Property FilterInstanceIDs() As System.Guid()
        Get
            Return Me.filterInstanceIDsField
        End Get
        Set
            Me.filterInstanceIDsField = value
            Me.RaisePropertyChanged("FilterInstanceIDs")
        End Set
    End Property
    
    ''' <summary>
    ''' With DefaultValue(false) and a False initializer, this attribute appears on the element only
    ''' as IncludeItemXml="true".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IncludeItemXml() As Boolean
        Get
            Return Me.includeItemXmlField
        End Get
        Set
            Me.includeItemXmlField = value
            Me.RaisePropertyChanged("IncludeItemXml")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FilterSource() As String
        Get
            Return Me.filterSourceField
        End Get
        Set
            Me.filterSourceField = value
            Me.RaisePropertyChanged("FilterSource")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FilterAuthor() As String
        Get
            Return Me.filterAuthorField
        End Get
        Set
            Me.filterAuthorField = value
            Me.RaisePropertyChanged("FilterAuthor")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CatalogBrowserGetItemByIDRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' ID is a Guid with no default and is always written. FindByInstanceID starts False and is
    ''' omitted unless set to True.
    ''' </summary>
    Private idField As System.Guid
    
    Private catalogItemTypeField As CatalogItemType
    
    Private findByInstanceIDField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CatalogItemType() As CatalogItemType
        Get
            Return Me.catalogItemTypeField
        End Get
        Set
            Me.catalogItemTypeField = value
            Me.RaisePropertyChanged("CatalogItemType")
        End Set
    End Property
    
    ''' <summary>
    ''' FindByInstanceID is the only member of this class with a DefaultValueAttribute.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property FindByInstanceID() As Boolean
        Get
            Return Me.findByInstanceIDField
        End Get
        Set
            Me.findByInstanceIDField = value
            Me.RaisePropertyChanged("FindByInstanceID")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CatalogBrowserGetDependencyTreeRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' This request has the same SourceInfo and ItemName pair as the load request, plus one flag.
    ''' ImmediateDependentsOnly starts False and is written only when set to True.
    ''' </summary>
    Private sourceInfoField As SourceInfo
    
    Private itemNameField As String
    
    Private immediateDependentsOnlyField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SourceInfo() As SourceInfo
        Get
            Return Me.sourceInfoField
        End Get
        Set
            Me.sourceInfoField = value
            Me.RaisePropertyChanged("SourceInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ItemName() As String
        Get
            Return Me.itemNameField
        End Get
        Set
            Me.itemNameField = value
            Me.RaisePropertyChanged("ItemName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ImmediateDependentsOnly() As Boolean
        Get
            Return Me.immediateDependentsOnlyField
        End Get
        Set
            Me.immediateDependentsOnlyField = value
            Me.RaisePropertyChanged("ImmediateDependentsOnly")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CatalogBrowserGetCatalogResourceRequest
    Inherits ServiceRequest
    
    Private sourceInfoField As SourceInfo
    
    Private itemNameField As String
    
    ''' <summary>
    ''' This is the only Boolean field in this document with neither an initializer nor a
    ''' DefaultValueAttribute. It starts False, and IgnoreResourcePrefix is always written, as false
    ''' when never set.
    ''' </summary>
    Private ignoreResourcePrefixField As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SourceInfo() As SourceInfo
        Get
            Return Me.sourceInfoField
        End Get
        Set
            Me.sourceInfoField = value
            Me.RaisePropertyChanged("SourceInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ItemName() As String
        Get
            Return Me.itemNameField
        End Get
        Set
            Me.itemNameField = value
            Me.RaisePropertyChanged("ItemName")
        End Set
    End Property
    
    ''' <summary>
    ''' Adding a DefaultValueAttribute here would stop the serializer from writing this element
    ''' whenever it equals that default, which changes the XML that existing callers produce.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property IgnoreResourcePrefix() As Boolean
        Get
            Return Me.ignoreResourcePrefixField
        End Get
        Set
            Me.ignoreResourcePrefixField = value
            Me.RaisePropertyChanged("IgnoreResourcePrefix")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CatalogBrowserGetCatalogItemRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' This is the only request pairing SourceInfo and ItemName with no flags; ItemName is left out
    ''' of the XML while it is Nothing.
    ''' </summary>
    Private sourceInfoField As SourceInfo
    
    Private itemNameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SourceInfo() As SourceInfo
        Get
            Return Me.sourceInfoField
        End Get
        Set
            Me.sourceInfoField = value
            Me.RaisePropertyChanged("SourceInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ItemName() As String
        Get
            Return Me.itemNameField
        End Get
        Set
            Me.itemNameField = value
            Me.RaisePropertyChanged("ItemName")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class BusinessProcessOutputLoadRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Pairs a status Guid, which is always serialized, with a TableKey string that is left out
    ''' while it is Nothing.
    ''' </summary>
    Private businessProcessStatusIDField As System.Guid
    
    Private tableKeyField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BusinessProcessStatusID() As System.Guid
        Get
            Return Me.businessProcessStatusIDField
        End Get
        Set
            Me.businessProcessStatusIDField = value
            Me.RaisePropertyChanged("BusinessProcessStatusID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property TableKey() As String
        Get
            Return Me.tableKeyField
        End Get
        Set
            Me.tableKeyField = value
            Me.RaisePropertyChanged("TableKey")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class BusinessProcessInformationRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' A single-member request. Because this member declares Order, any element member added to the
    ''' class must declare Order too.
    ''' </summary>
    Private businessProcessIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BusinessProcessID() As System.Guid
        Get
            Return Me.businessProcessIDField
        End Get
        Set
            Me.businessProcessIDField = value
            Me.RaisePropertyChanged("BusinessProcessID")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class BusinessProcessGenerateActiveXScriptRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' All three members are XML attributes, not elements, so none takes an Order. The two Guid
    ''' attributes have no default and are always written.
    ''' </summary>
    Private businessProcessIDField As System.Guid
    
    Private parameterSetIDField As System.Guid
    
    Private scriptTypeField As ActiveXScriptType
    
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
    Public Property ParameterSetID() As System.Guid
        Get
            Return Me.parameterSetIDField
        End Get
        Set
            Me.parameterSetIDField = value
            Me.RaisePropertyChanged("ParameterSetID")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlAttributeAttribute only accepts simple types, so ScriptType is written as an attribute
    ''' value on the request element, not as a child element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ScriptType() As ActiveXScriptType
        Get
            Return Me.scriptTypeField
        End Get
        Set
            Me.scriptTypeField = value
            Me.RaisePropertyChanged("ScriptType")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class BatchValidateRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' BatchID plus three validation switches. Two switches start False and
    ''' CheckForDuplicateRecords starts True, each matching its DefaultValueAttribute. For example,
    ''' a request with BatchID set and ValidateTotalAmount set to True writes only those two
    ''' elements.
    ''' </summary>
    Private batchIDField As System.Guid
    
    Private validateTotalAmountField As Boolean = false
    
    Private validateTotalRecordsField As Boolean = false
    
    ''' <summary>
    ''' Because the default is True, turning duplicate checking off is the case that writes a
    ''' CheckForDuplicateRecords element, with the value false.
    ''' </summary>
    Private checkForDuplicateRecordsField As Boolean = true
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BatchID() As System.Guid
        Get
            Return Me.batchIDField
        End Get
        Set
            Me.batchIDField = value
            Me.RaisePropertyChanged("BatchID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ValidateTotalAmount() As Boolean
        Get
            Return Me.validateTotalAmountField
        End Get
        Set
            Me.validateTotalAmountField = value
            Me.RaisePropertyChanged("ValidateTotalAmount")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ValidateTotalRecords() As Boolean
        Get
            Return Me.validateTotalRecordsField
        End Get
        Set
            Me.validateTotalRecordsField = value
            Me.RaisePropertyChanged("ValidateTotalRecords")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property CheckForDuplicateRecords() As Boolean
        Get
            Return Me.checkForDuplicateRecordsField
        End Get
        Set
            Me.checkForDuplicateRecordsField = value
            Me.RaisePropertyChanged("CheckForDuplicateRecords")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class BatchTypeGetMetaDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' A single Guid sent as an XML attribute, so it has no Order and is always present on the
    ''' request element.
    ''' </summary>
    Private batchTypeCatalogIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BatchTypeCatalogID() As System.Guid
        Get
            Return Me.batchTypeCatalogIDField
        End Get
        Set
            Me.batchTypeCatalogIDField = value
            Me.RaisePropertyChanged("BatchTypeCatalogID")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class BatchTemplateGetMetaDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' ID is an attribute here, whereas most other requests in this document send ID as a child
    ''' element, so the two XML forms are not interchangeable.
    ''' </summary>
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class BatchSaveRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Carries the batch key, a TSLong value, rows to write, keys of rows to delete, and three
    ''' switches. TSLong and the switches are omitted whenever they equal their defaults.
    ''' </summary>
    Private batchIDField As System.Guid
    
    Private tSLongField As Long = 0
    
    Private rowsField() As BatchDataRow
    
    Private deletedRowsField() As String
    
    Private clearRowMessagesField As Boolean = false
    
    ''' <summary>
    ''' Starts True, matching its DefaultValueAttribute, so ProcessCreditCards is written only when
    ''' set to False.
    ''' </summary>
    Private processCreditCardsField As Boolean = true
    
    Private useBulkAddDeDupeField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BatchID() As System.Guid
        Get
            Return Me.batchIDField
        End Get
        Set
            Me.batchIDField = value
            Me.RaisePropertyChanged("BatchID")
        End Set
    End Property
    
    ''' <summary>
    ''' Uses the type-and-string form of DefaultValueAttribute so the stored default is a Long, the
    ''' same type as the property. Because tSLongField starts at 0, an unset TSLong is not written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Long), "0")>  _
    Public Property TSLong() As Long
        Get
            Return Me.tSLongField
        End Get
        Set
            Me.tSLongField = value
            Me.RaisePropertyChanged("TSLong")
        End Set
    End Property
    
    ''' <summary>
    ''' Rows and DeletedRows are serialized independently as wrapped arrays. A Nothing array drops
    ''' its wrapper, and the class does not relate the entries of one array to the other.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
    Public Property Rows() As BatchDataRow()
        Get
            Return Me.rowsField
        End Get
        Set
            Me.rowsField = value
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3)>  _
    Public Property DeletedRows() As String()
        Get
            Return Me.deletedRowsField
        End Get
        Set
            Me.deletedRowsField = value
            Me.RaisePropertyChanged("DeletedRows")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ClearRowMessages() As Boolean
        Get
            Return Me.clearRowMessagesField
        End Get
        Set
            Me.clearRowMessagesField = value
            Me.RaisePropertyChanged("ClearRowMessages")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property ProcessCreditCards() As Boolean
        Get
            Return Me.processCreditCardsField
        End Get
        Set
            Me.processCreditCardsField = value
            Me.RaisePropertyChanged("ProcessCreditCards")
        End Set
    End Property
    
    ''' <summary>
    ''' UseBulkAddDeDupe is the last element, Order 6, and is written only when set to True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseBulkAddDeDupe() As Boolean
        Get
            Return Me.useBulkAddDeDupeField
        End Get
        Set
            Me.useBulkAddDeDupeField = value
            Me.RaisePropertyChanged("UseBulkAddDeDupe")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class BatchLoadRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' BatchID is always written. StartingSequence and NumberOfRecords are Longs that start at 0,
    ''' and the three Return flags start False; each is written only when it differs from its
    ''' default.
    ''' </summary>
    Private batchIDField As System.Guid
    
    ''' <summary>
    ''' With both Longs at 0, neither element is written. For example, setting StartingSequence to
    ''' 100 and NumberOfRecords to 50 writes both, while setting only NumberOfRecords to 50 writes
    ''' NumberOfRecords alone.
    ''' </summary>
    Private startingSequenceField As Long = 0
    
    Private numberOfRecordsField As Long = 0
    
    Private returnNumberOfRecordsField As Boolean = false
    
    Private returnPropertiesField As Boolean = false
    
    Private returnAllContextIdsField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BatchID() As System.Guid
        Get
            Return Me.batchIDField
        End Get
        Set
            Me.batchIDField = value
            Me.RaisePropertyChanged("BatchID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Long), "0")>  _
    Public Property StartingSequence() As Long
        Get
            Return Me.startingSequenceField
        End Get
        Set
            Me.startingSequenceField = value
            Me.RaisePropertyChanged("StartingSequence")
        End Set
    End Property
    
    ''' <summary>
    ''' This uses the same Long-typed DefaultValueAttribute form as StartingSequence, so a value of
    ''' 0 is compared as a Long and omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Long), "0")>  _
    Public Property NumberOfRecords() As Long
        Get
            Return Me.numberOfRecordsField
        End Get
        Set
            Me.numberOfRecordsField = value
            Me.RaisePropertyChanged("NumberOfRecords")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReturnNumberOfRecords() As Boolean
        Get
            Return Me.returnNumberOfRecordsField
        End Get
        Set
            Me.returnNumberOfRecordsField = value
            Me.RaisePropertyChanged("ReturnNumberOfRecords")
        End Set
    End Property
    
    ''' <summary>
    ''' ReturnProperties follows the same False-default pattern as ReturnNumberOfRecords above and
    ''' is written only when set to True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReturnProperties() As Boolean
        Get
            Return Me.returnPropertiesField
        End Get
        Set
            Me.returnPropertiesField = value
            Me.RaisePropertyChanged("ReturnProperties")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReturnAllContextIds() As Boolean
        Get
            Return Me.returnAllContextIdsField
        End Get
        Set
            Me.returnAllContextIdsField = value
            ' ReturnAllContextIds is the last element, Order 5, so a member added to this class
            ' needs Order 6 or higher to keep the existing sequence.
            Me.RaisePropertyChanged("ReturnAllContextIds")
        End Set
    End Property
End Class
