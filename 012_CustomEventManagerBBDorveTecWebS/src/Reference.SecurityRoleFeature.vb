' Data classes that carry a web service's replies about role feature permissions, site hierarchy,
' group SIDs and search lists, shaped for XmlSerializer under one shared XML namespace. Each class
' keeps each value in a private backing field and exposes it through a property. The property's
' setter stores the value and then raises PropertyChanged with that property's name, so bound
' views refresh on every assignment. Attributes fix the wire format: Order sets element sequence,
' XmlAttribute members become XML attributes, and XmlArrayItem gives short tags to array entries.
' SecurityRoleFeatureFolder nests itself through Folders, building a tree whose roots arrive in
' SecurityGetRoleFeaturePermTreeReply.
Imports System.ComponentModel
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SecurityRoleFeature
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Starts at None to match the DefaultValue on State. XmlSerializer leaves the State attribute
    ''' out when the value equals None, and XML without that attribute leaves the field at this
    ''' initial None, so writing and reading agree on the same fallback.
    ''' </summary>
    Private stateField As SecurityGrantState = SecurityGrantState.None
    
    ''' <summary>
    ''' Name, Description and PermissionID have no initializer or DefaultValue, so they are Nothing
    ''' until set, and XmlSerializer writes no attribute for them while they are Nothing.
    ''' </summary>
    Private nameField As String
    
    Private descriptionField As String
    
    ''' <summary>
    ''' ID is a value type, so unlike the string fields it can never be Nothing; it is written as an
    ''' attribute even if it was never assigned.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' PermissionID is kept as free text; nothing in this class checks it against any other
    ''' identifier.
    ''' </summary>
    Private permissionIDField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(SecurityGrantState.None)>  _
    Public Property State() As SecurityGrantState
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
            ' Raised after the store so a handler that reads State back sees the new value. There
            ' is no equality check, so assigning the current value again still notifies.
            Me.RaisePropertyChanged("State")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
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
    Public Property PermissionID() As String
        Get
            Return Me.permissionIDField
        End Get
        Set
            Me.permissionIDField = value
            Me.RaisePropertyChanged("PermissionID")
        End Set
    End Property
    
    ''' <summary>
    ''' VB backs this event with a hidden PropertyChangedEvent field holding the combined delegate
    ''' of all subscribers; RaisePropertyChanged reads that field directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected, so partial-class code or subclasses can notify for values they derive. Each
    ''' setter passes its own property name as a string literal, so renaming a property means
    ''' updating that literal too.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copying the delegate to a local first means that a subscriber removed on another thread
        ' between the check and the call cannot leave the call running against Nothing.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' The delegate is Nothing when no handler is attached, and then the notification is
        ' skipped.
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SecurityRoleFeatureFolder
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The element members of this class carry Order values 0 to 15. Once one member uses Order,
    ''' XmlSerializer requires every element member to use it, so a new array property needs its own
    ''' unused Order. Name is the folder's element at Order 0.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Self-referencing child folders give the tree its depth, and each child is written as an "f"
    ''' element. While the array is Nothing the whole Folders wrapper is omitted, whereas an empty
    ''' array writes an empty wrapper; both mean no children.
    ''' </summary>
    Private foldersField() As SecurityRoleFeatureFolder
    
    ''' <summary>
    ''' Each feature category from here on is a separate SecurityRoleFeature array with its own
    ''' short item tag: AddForms entries become "ad" elements and EditForms entries "ed". Only the
    ''' wrapper and the tag tell the categories apart, because every entry has the same shape.
    ''' </summary>
    Private addFormsField() As SecurityRoleFeature
    
    Private editFormsField() As SecurityRoleFeature
    
    Private viewFormsField() As SecurityRoleFeature
    
    Private dataListsField() As SecurityRoleFeature
    
    Private recordOpsField() As SecurityRoleFeature
    
    ''' <summary>
    ''' Example: a folder named Sales holding one dashboard serializes as its Name element followed
    ''' by a Dashboards wrapper containing one "dash" element that carries State, Name, Description,
    ''' ID and PermissionID as attributes; every category left as Nothing is omitted.
    ''' </summary>
    Private dashboardsField() As SecurityRoleFeature
    
    Private businessProcessesField() As SecurityRoleFeature
    
    Private smartQueriesField() As SecurityRoleFeature
    
    Private kpisField() As SecurityRoleFeature
    
    Private queryViewsField() As SecurityRoleFeature
    
    Private reportsField() As SecurityRoleFeature
    
    ''' <summary>
    ''' SystemPrivileges uses the same SecurityRoleFeature type as forms and reports, so each
    ''' privilege's grant level is read from its State like any other category.
    ''' </summary>
    Private systemPrivilegesField() As SecurityRoleFeature
    
    Private searchListsField() As SecurityRoleFeature
    
    ''' <summary>
    ''' MapEntities is last, at Order 15. A new category appended with Order 16 leaves the existing
    ''' element sequence unchanged for readers that expect it.
    ''' </summary>
    Private mapEntitiesField() As SecurityRoleFeature
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property Folders() As SecurityRoleFeatureFolder()
        Get
            ' The getter hands back the array instance this object holds, so a caller that edits
            ' its elements changes this folder's contents directly.
            Return Me.foldersField
        End Get
        Set
            Me.foldersField = value
            ' Only replacing the whole array raises Folders. Changing an element inside the
            ' existing array, or a child folder's own properties, raises nothing on this folder.
            Me.RaisePropertyChanged("Folders")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ad")>  _
    Public Property AddForms() As SecurityRoleFeature()
        Get
            Return Me.addFormsField
        End Get
        Set
            Me.addFormsField = value
            Me.RaisePropertyChanged("AddForms")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ed")>  _
    Public Property EditForms() As SecurityRoleFeature()
        Get
            Return Me.editFormsField
        End Get
        Set
            Me.editFormsField = value
            Me.RaisePropertyChanged("EditForms")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute("vw")>  _
    Public Property ViewForms() As SecurityRoleFeature()
        Get
            Return Me.viewFormsField
        End Get
        Set
            Me.viewFormsField = value
            Me.RaisePropertyChanged("ViewForms")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
     System.Xml.Serialization.XmlArrayItemAttribute("lst")>  _
    Public Property DataLists() As SecurityRoleFeature()
        Get
            Return Me.dataListsField
        End Get
        Set
            Me.dataListsField = value
            Me.RaisePropertyChanged("DataLists")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=6),  _
     System.Xml.Serialization.XmlArrayItemAttribute("op")>  _
    Public Property RecordOps() As SecurityRoleFeature()
        Get
            Return Me.recordOpsField
        End Get
        Set
            Me.recordOpsField = value
            Me.RaisePropertyChanged("RecordOps")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=7),  _
     System.Xml.Serialization.XmlArrayItemAttribute("dash")>  _
    Public Property Dashboards() As SecurityRoleFeature()
        Get
            Return Me.dashboardsField
        End Get
        Set
            Me.dashboardsField = value
            Me.RaisePropertyChanged("Dashboards")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=8),  _
     System.Xml.Serialization.XmlArrayItemAttribute("bp")>  _
    Public Property BusinessProcesses() As SecurityRoleFeature()
        Get
            Return Me.businessProcessesField
        End Get
        Set
            Me.businessProcessesField = value
            Me.RaisePropertyChanged("BusinessProcesses")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=9),  _
     System.Xml.Serialization.XmlArrayItemAttribute("sq")>  _
    Public Property SmartQueries() As SecurityRoleFeature()
        Get
            Return Me.smartQueriesField
        End Get
        Set
            Me.smartQueriesField = value
            Me.RaisePropertyChanged("SmartQueries")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=10),  _
     System.Xml.Serialization.XmlArrayItemAttribute("kpi")>  _
    Public Property Kpis() As SecurityRoleFeature()
        Get
            Return Me.kpisField
        End Get
        Set
            Me.kpisField = value
            Me.RaisePropertyChanged("Kpis")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=11),  _
     System.Xml.Serialization.XmlArrayItemAttribute("qv")>  _
    Public Property QueryViews() As SecurityRoleFeature()
        Get
            Return Me.queryViewsField
        End Get
        Set
            Me.queryViewsField = value
            Me.RaisePropertyChanged("QueryViews")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=12),  _
     System.Xml.Serialization.XmlArrayItemAttribute("rep")>  _
    Public Property Reports() As SecurityRoleFeature()
        Get
            Return Me.reportsField
        End Get
        Set
            Me.reportsField = value
            Me.RaisePropertyChanged("Reports")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=13),  _
     System.Xml.Serialization.XmlArrayItemAttribute("sp")>  _
    Public Property SystemPrivileges() As SecurityRoleFeature()
        Get
            Return Me.systemPrivilegesField
        End Get
        Set
            Me.systemPrivilegesField = value
            Me.RaisePropertyChanged("SystemPrivileges")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=14),  _
     System.Xml.Serialization.XmlArrayItemAttribute("sl")>  _
    Public Property SearchLists() As SecurityRoleFeature()
        Get
            Return Me.searchListsField
        End Get
        Set
            Me.searchListsField = value
            Me.RaisePropertyChanged("SearchLists")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=15),  _
     System.Xml.Serialization.XmlArrayItemAttribute("me")>  _
    Public Property MapEntities() As SecurityRoleFeature()
        Get
            Return Me.mapEntitiesField
        End Get
        Set
            Me.mapEntitiesField = value
            Me.RaisePropertyChanged("MapEntities")
        End Set
    End Property
    
    ''' <summary>
    ''' Each class declares its own event and RaisePropertyChanged rather than sharing a base class,
    ''' so any change to notification behaviour has to be repeated in every class.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SecurityGetRoleFeaturePermTreeReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Roots of the permission tree. Example: one root named Admin, with a child folder Users that
    ''' holds one add form, serializes as a Folders wrapper containing a "folders" element. That
    ''' element holds Name Admin and a Folders wrapper with one "f" element, which in turn holds
    ''' Name Users and an AddForms wrapper with one "ad" element. Root entries use the "folders"
    ''' tag, and every nested level uses "f".
    ''' </summary>
    Private foldersField() As SecurityRoleFeatureFolder
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("folders")>  _
    Public Property Folders() As SecurityRoleFeatureFolder()
        Get
            Return Me.foldersField
        End Get
        Set
            Me.foldersField = value
            ' Fires only when the whole root array is replaced; edits deeper in the tree notify on
            ' the folder or feature that changed, not here.
            Me.RaisePropertyChanged("Folders")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class GetSiteHierarchyReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Hierarchy rows arrive as "r" elements under a SiteHierarchy wrapper and keep the order in
    ''' which they appear in the XML; the rest of each row's layout comes from SiteHierarchyRow
    ''' itself.
    ''' </summary>
    Private siteHierarchyField() As SiteHierarchyRow
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
    Public Property SiteHierarchy() As SiteHierarchyRow()
        Get
            Return Me.siteHierarchyField
        End Get
        Set
            Me.siteHierarchyField = value
            Me.RaisePropertyChanged("SiteHierarchy")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class GetADGroupSidReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Held as the string the service sends and written as an XML attribute, omitted while Nothing.
    ''' No parsing into a security identifier type happens here, so callers convert it themselves if
    ''' they need one.
    ''' </summary>
    Private sidField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Sid() As String
        Get
            Return Me.sidField
        End Get
        Set
            Me.sidField = value
            Me.RaisePropertyChanged("Sid")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SearchListReplacementGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A Guid element rather than a string. If the element text is not a valid Guid, XmlSerializer
    ''' fails the read instead of storing a partial value.
    ''' </summary>
    Private searchListIdField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SearchListId() As System.Guid
        Get
            Return Me.searchListIdField
        End Get
        Set
            Me.searchListIdField = value
            Me.RaisePropertyChanged("SearchListId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SearchListGetTranslationReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Translation text travels as a single element, left out of the XML while the value is
    ''' Nothing.
    ''' </summary>
    Private translationField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Translation() As String
        Get
            Return Me.translationField
        End Get
        Set
            Me.translationField = value
            Me.RaisePropertyChanged("Translation")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SearchListGetMetaDataReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The first three members are nested objects written as elements at Orders 0 to 2; their inner
    ''' layout is defined by their own classes.
    ''' </summary>
    Private outputDefinitionField As SearchListOutputType
    
    Private filterFormDefinitionField As FormMetaData
    
    Private searchListSpecField As SearchListSpec
    
    ''' <summary>
    ''' OptionalOutputFields and OptionalFilterFields both tag their entries "f". Their separate
    ''' wrapper elements are the only thing that keeps the two lists apart in the XML.
    ''' </summary>
    Private optionalOutputFieldsField() As String
    
    Private optionalFilterFieldsField() As String
    
    ''' <summary>
    ''' String fields initialized to "" pair with DefaultValue("") on their properties. An empty
    ''' value writes no attribute, and an attribute missing from incoming XML leaves "" rather than
    ''' Nothing. Example: QuickFindField = "" writes nothing, while QuickFindField = "Code" writes
    ''' QuickFindField="Code".
    ''' </summary>
    Private quickFindFieldField As String = ""
    
    ''' <summary>
    ''' SearchListName alone among these attributes has no initializer or DefaultValue. It reads
    ''' back as Nothing when absent and is written whenever it is not Nothing, even as an empty
    ''' string.
    ''' </summary>
    Private searchListNameField As String
    
    Private imageKeyField As String = ""
    
    Private helpKeyField As String = ""
    
    Private exactMatchFieldField As String = ""
    
    Private exactMatchCriteriaFieldField As String = ""
    
    ''' <summary>
    ''' SearchListNameUIOverride falls back to "" like the other optional attributes; nothing in
    ''' this class chooses between it and SearchListName.
    ''' </summary>
    Private searchListNameUIOverrideField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property OutputDefinition() As SearchListOutputType
        Get
            Return Me.outputDefinitionField
        End Get
        Set
            Me.outputDefinitionField = value
            Me.RaisePropertyChanged("OutputDefinition")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FilterFormDefinition() As FormMetaData
        Get
            Return Me.filterFormDefinitionField
        End Get
        Set
            Me.filterFormDefinitionField = value
            Me.RaisePropertyChanged("FilterFormDefinition")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property SearchListSpec() As SearchListSpec
        Get
            Return Me.searchListSpecField
        End Get
        Set
            Me.searchListSpecField = value
            Me.RaisePropertyChanged("SearchListSpec")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property OptionalOutputFields() As String()
        Get
            Return Me.optionalOutputFieldsField
        End Get
        Set
            Me.optionalOutputFieldsField = value
            Me.RaisePropertyChanged("OptionalOutputFields")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property OptionalFilterFields() As String()
        Get
            Return Me.optionalFilterFieldsField
        End Get
        Set
            Me.optionalFilterFieldsField = value
            Me.RaisePropertyChanged("OptionalFilterFields")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property QuickFindField() As String
        Get
            Return Me.quickFindFieldField
        End Get
        Set
            Me.quickFindFieldField = value
            ' Setting a property back to "" still raises PropertyChanged, although the next
            ' serialization drops the attribute because the value matches the default.
            Me.RaisePropertyChanged("QuickFindField")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SearchListName() As String
        Get
            Return Me.searchListNameField
        End Get
        Set
            Me.searchListNameField = value
            Me.RaisePropertyChanged("SearchListName")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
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
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ExactMatchField() As String
        Get
            Return Me.exactMatchFieldField
        End Get
        Set
            Me.exactMatchFieldField = value
            Me.RaisePropertyChanged("ExactMatchField")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ExactMatchCriteriaField() As String
        Get
            Return Me.exactMatchCriteriaFieldField
        End Get
        Set
            Me.exactMatchCriteriaFieldField = value
            Me.RaisePropertyChanged("ExactMatchCriteriaField")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property SearchListNameUIOverride() As String
        Get
            Return Me.searchListNameUIOverrideField
        End Get
        Set
            Me.searchListNameUIOverrideField = value
            Me.RaisePropertyChanged("SearchListNameUIOverride")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SearchListGetListOutputRow
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ID, Name, Description and RecordType are elements at Orders 0 to 3, so their sequence inside
    ''' each row is fixed.
    ''' </summary>
    Private idField As System.Guid
    
    Private nameField As String
    
    ''' <summary>
    ''' Description starts as "" with a matching DefaultValue, so an empty description is left out
    ''' of the XML, and a row without one reads back as "" rather than Nothing. Name and RecordType
    ''' have no such fallback and stay Nothing when absent.
    ''' </summary>
    Private descriptionField As String = ""
    
    Private recordTypeField As String
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property RecordType() As String
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
            Me.RaisePropertyChanged("RecordType")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SearchListGetListReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Rows become "r" elements. IsNullable:=false means a Nothing entry in the array is skipped on
    ''' write rather than sent as a nil element, so fewer elements than Rows.Length can be written.
    ''' Example: three rows whose middle entry is Nothing write two "r" elements.
    ''' </summary>
    Private rowsField() As SearchListGetListOutputRow
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false)>  _
    Public Property Rows() As SearchListGetListOutputRow()
        Get
            Return Me.rowsField
        End Get
        Set
            Me.rowsField = value
            ' Listeners learn only that Rows was replaced; changing a field of one row raises that
            ' row's own PropertyChanged instead.
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            ' The sender is Me and the args carry the name passed in by the setter, so a handler
            ' can branch on e.PropertyName to tell which value changed.
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
