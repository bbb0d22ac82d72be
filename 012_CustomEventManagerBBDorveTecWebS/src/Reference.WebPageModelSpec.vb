' Defines XmlSerializer-mapped classes for configuration, package, feature-group, code-table and
' web-page-model specs, each tied to an XML namespace by its XmlType attribute. Reading a document
' fills these objects through their public property setters, and writing reads them back through
' the getters. Every property is a private field plus a setter that stores the value and then
' raises PropertyChanged with the property's own name. Within each class the Order values fix the
' sequence of child elements, and scalar settings are carried as attributes. DefaultValue
' attributes let the serializer leave out attributes that still hold their initial value.
' WebPageModelSpec is the largest root: it holds typed arrays of roles, folders, parts, pages and
' other items, and WebRole and WebFolder nest further arrays beneath it.
Option Strict On
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_configurationdata")>  _
Partial Public Class ChildTableListType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backs ChildTable, which carries XmlElement rather than XmlArray, so the items are written as
    ''' repeated ChildTable siblings directly inside this element, with no wrapper; three tables
    ''' give three ChildTable elements in a row.
    ''' </summary>
    Private childTableField() As ChildTableType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ChildTable", Order:=0)>  _
    Public Property ChildTable() As ChildTableType()
        Get
            Return Me.childTableField
        End Get
        Set
            ' The field keeps the caller's array reference, so replacing an element inside that
            ' array later raises no PropertyChanged; only assigning a whole array does.
            Me.childTableField = value
            ' Raised after the store, so a listener that reads the property sees the new value; it
            ' fires on every assignment, even of the same array, because no comparison is made.
            Me.RaisePropertyChanged("ChildTable")
        End Set
    End Property
    
    ''' <summary>
    ''' Handlers attached here receive the sender and the property name; with none attached,
    ''' RaiseEvent does nothing, so objects built by the serializer need no subscribers.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every setter in the class passes a literal name here, and that string must match the
    ''' property name exactly, since bindings match on it and a misspelt name would leave them
    ''' stale.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Passing Me as the sender lets one handler shared across several instances tell which
        ' object changed.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_configurationdata")>  _
Partial Public Class ChildTableType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as the Name attribute; a Nothing value writes no attribute, and reading an element
    ''' without one leaves the field Nothing.
    ''' </summary>
    Private nameField As String
    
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_configurationdata")>  _
Partial Public Class ColumnToExcludeType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' TableName and ColumnName are separate attributes with no link between them: either may be
    ''' Nothing, and setting both raises two separate notifications.
    ''' </summary>
    Private tableNameField As String
    
    Private columnNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TableName() As String
        Get
            Return Me.tableNameField
        End Get
        Set
            Me.tableNameField = value
            Me.RaisePropertyChanged("TableName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ColumnName() As String
        Get
            Return Me.columnNameField
        End Get
        Set
            Me.columnNameField = value
            Me.RaisePropertyChanged("ColumnName")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_package")>  _
Partial Public Class PackageSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' This element is qualified with bb_dorvetec_pagedefinition, not the class's bb_dorvetec_package
    ''' namespace. An element arriving in any other namespace does not match, and the serializer
    ''' skips it as unknown, leaving this property Nothing.
    ''' </summary>
    Private alterExistingPagesField As AlterExistingPagesDescriptor
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_pagedefinition", Order:=0)>  _
    Public Property AlterExistingPages() As AlterExistingPagesDescriptor
        Get
            Return Me.alterExistingPagesField
        End Get
        Set
            ' Assigning Nothing leaves no AlterExistingPages element in written output, because an
            ' XmlElement member that holds a null object is omitted unless IsNullable is set.
            Me.alterExistingPagesField = value
            Me.RaisePropertyChanged("AlterExistingPages")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_featuregroup")>  _
Partial Public Class FeatureGroupSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Written under a Folders wrapper element with one Folder child per item, placed first because
    ''' of Order 0; a Nothing array writes no wrapper at all.
    ''' </summary>
    Private foldersField() As FeatureGroupFolder
    
    ''' <summary>
    ''' Same wrapper layout as Folders, but with Feature children, and always written after the
    ''' Folders wrapper because of Order 1.
    ''' </summary>
    Private featuresField() As FeatureGroupFeature
    
    ''' <summary>
    ''' The initializer matches DefaultValue(""), so an empty override is left out on write and
    ''' comes back as "" from this initializer on read; if the initializer were changed to "X" while
    ''' DefaultValue stayed "", a saved empty value would read back as "X".
    ''' </summary>
    Private nameUIOverrideField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0), _
     System.Xml.Serialization.XmlArrayItemAttribute("Folder", IsNullable:=false)>  _
    Public Property Folders() As FeatureGroupFolder()
        Get
            Return Me.foldersField
        End Get
        Set
            Me.foldersField = value
            Me.RaisePropertyChanged("Folders")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1), _
     System.Xml.Serialization.XmlArrayItemAttribute("Feature", IsNullable:=false)>  _
    Public Property Features() As FeatureGroupFeature()
        Get
            Return Me.featuresField
        End Get
        Set
            Me.featuresField = value
            Me.RaisePropertyChanged("Features")
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_featuregroup")>  _
Partial Public Class FeatureGroupFolder
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' InstalledProductList is qualified with bb_dorvetec_commontypes, not this class's
    ''' bb_dorvetec_featuregroup namespace.
    ''' </summary>
    Private installedProductListField As InstalledProductsType
    
    Private pathField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=0)>  _
    Public Property InstalledProductList() As InstalledProductsType
        Get
            ' Returns the object bound from the InstalledProductList element; because of the
            ' namespace override, an element of that name in the featuregroup namespace is not
            ' bound here.
            Return Me.installedProductListField
        End Get
        Set
            Me.installedProductListField = value
            Me.RaisePropertyChanged("InstalledProductList")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Path() As String
        Get
            ' Path has no DefaultValue, so a Nothing value writes no attribute, while an empty
            ' string is still written as an empty Path attribute.
            Return Me.pathField
        End Get
        Set
            Me.pathField = value
            Me.RaisePropertyChanged("Path")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_featuregroup")>  _
Partial Public Class FeatureGroupFeature
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' With no DefaultValue, FeatureType is written on every Feature element, as the text of the
    ''' enum member it holds.
    ''' </summary>
    Private featureTypeField As FeatureGroupFeatureType
    
    ''' <summary>
    ''' Guid is a value type, so FeatureID is written on every Feature element, and a missing
    ''' attribute on read leaves this field untouched.
    ''' </summary>
    Private featureIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FeatureType() As FeatureGroupFeatureType
        Get
            Return Me.featureTypeField
        End Get
        Set
            Me.featureTypeField = value
            Me.RaisePropertyChanged("FeatureType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FeatureID() As System.Guid
        Get
            Return Me.featureIDField
        End Get
        Set
            Me.featureIDField = value
            Me.RaisePropertyChanged("FeatureID")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_codetable")>  _
Partial Public Class CodeTableSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' DBTablename and Category have no defaults: Nothing omits the attribute, and any other
    ''' string, an empty one included, is written.
    ''' </summary>
    Private dBTablenameField As String
    
    Private categoryField As String
    
    ''' <summary>
    ''' Starts at Alpha to match DefaultValue(SortMethodType.Alpha), so Alpha is never written and
    ''' an absent SortMethod attribute reads back as Alpha; any other member is written by name.
    ''' </summary>
    Private sortMethodField As SortMethodType = SortMethodType.Alpha
    
    ''' <summary>
    ''' The three Boolean flags start False to match DefaultValue(false), so only True is written:
    ''' IsSecurable = True yields IsSecurable="true", while False leaves the attribute out and this
    ''' initializer restores False on read.
    ''' </summary>
    Private isBuiltInField As Boolean = False
    
    Private isSecurableField As Boolean = False
    
    Private deferForeignKeyCreationField As Boolean = False
    
    ''' <summary>
    ''' Pairs with DefaultValue("") in the same way as FeatureGroupSpec.NameUIOverride; both must
    ''' change together, or a value that equals the default would be omitted and then read back as
    ''' something else.
    ''' </summary>
    Private nameUIOverrideField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DBTablename() As String
        Get
            Return Me.dBTablenameField
        End Get
        Set
            Me.dBTablenameField = value
            Me.RaisePropertyChanged("DBTablename")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Category() As String
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
            Me.RaisePropertyChanged("Category")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(SortMethodType.Alpha)>  _
    Public Property SortMethod() As SortMethodType
        Get
            Return Me.sortMethodField
        End Get
        Set
            Me.sortMethodField = value
            Me.RaisePropertyChanged("SortMethod")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsSecurable() As Boolean
        Get
            Return Me.isSecurableField
        End Get
        Set
            Me.isSecurableField = value
            Me.RaisePropertyChanged("IsSecurable")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DeferForeignKeyCreation() As Boolean
        Get
            Return Me.deferForeignKeyCreationField
        End Get
        Set
            Me.deferForeignKeyCreationField = value
            Me.RaisePropertyChanged("DeferForeignKeyCreation")
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebPageModelSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' The Order values 0 through 15 on the sixteen element properties fix the order in which child
    ''' elements are written. A new element property needs its own Order, because once any member of
    ''' a type uses Order, the serializer requires it on every element member.
    ''' </summary>
    Private webRolesField() As WebRole
    
    ''' <summary>
    ''' WebFolders names its items Folder; the other arrays in this class give no item name, so
    ''' their items take the default element name for their type.
    ''' </summary>
    Private webFoldersField() As WebFolder
    
    Private webImagesField() As WebImage
    
    Private webStyleSheetsField() As WebStyleSheet
    
    Private webLayoutsField() As WebLayout
    
    Private webDeliveryChannelsField() As WebDeliveryChannel
    
    Private webFormsField() As WebForm
    
    Private webEmailTemplatesField() As WebEmailTemplate
    
    ''' <summary>
    ''' Each item's runtime type picks its element name, and reading maps the name back:
    ''' WebInfinityPart is written as InfinityPart, WebMembershipPart as MembershipPart and
    ''' WebDonationPart as DonationPart. An item of any other runtime type has no mapping, so
    ''' writing it fails, and a new part type needs its own XmlArrayItem entry.
    ''' </summary>
    Private webPartsField() As WebPartBase
    
    Private webTemplatesField() As WebTemplate
    
    Private webPagesField() As WebPage
    
    Private webThemesField() As WebTheme
    
    ''' <summary>
    ''' The only child that is not an array: WebMicrositeSettings is written as a single element at
    ''' Order 12, between the WebThemes and WebDocuments wrappers, and it is omitted when Nothing.
    ''' </summary>
    Private webMicrositeSettingsField As WebMicrositeSettings
    
    Private webDocumentsField() As WebDocument
    
    Private webSiteSettingsField() As WebSiteSetting
    
    Private webTaskGroupsField() As WebTaskGroup
    
    ''' <summary>
    ''' ClientSitesID and Version start at 1 to match DefaultValue(1). A Version of 2 is written as
    ''' Version="2", while a Version of 1 writes no attribute and still reads back as 1 from this
    ''' initializer.
    ''' </summary>
    Private clientSitesIDField As Integer = 1
    
    Private versionField As Integer = 1
    
    ''' <summary>
    ''' Starts True to match DefaultValue(true), the reverse of the other flags: setting False
    ''' writes LockArtifacts="false", and a document with no LockArtifacts attribute reads back as
    ''' True.
    ''' </summary>
    Private lockArtifactsField As Boolean = true
    
    ''' <summary>
    ''' An empty prefix is omitted on write and comes back as "" rather than Nothing, because the
    ''' initializer and DefaultValue agree.
    ''' </summary>
    Private artifactPrefixField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebRoles() As WebRole()
        Get
            Return Me.webRolesField
        End Get
        Set
            Me.webRolesField = value
            Me.RaisePropertyChanged("WebRoles")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1), _
     System.Xml.Serialization.XmlArrayItemAttribute("Folder", IsNullable:=false)>  _
    Public Property WebFolders() As WebFolder()
        Get
            Return Me.webFoldersField
        End Get
        Set
            Me.webFoldersField = value
            Me.RaisePropertyChanged("WebFolders")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebImages() As WebImage()
        Get
            Return Me.webImagesField
        End Get
        Set
            Me.webImagesField = value
            Me.RaisePropertyChanged("WebImages")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebStyleSheets() As WebStyleSheet()
        Get
            Return Me.webStyleSheetsField
        End Get
        Set
            Me.webStyleSheetsField = value
            Me.RaisePropertyChanged("WebStyleSheets")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebLayouts() As WebLayout()
        Get
            Return Me.webLayoutsField
        End Get
        Set
            Me.webLayoutsField = value
            Me.RaisePropertyChanged("WebLayouts")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=5), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebDeliveryChannels() As WebDeliveryChannel()
        Get
            Return Me.webDeliveryChannelsField
        End Get
        Set
            Me.webDeliveryChannelsField = value
            Me.RaisePropertyChanged("WebDeliveryChannels")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=6), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebForms() As WebForm()
        Get
            Return Me.webFormsField
        End Get
        Set
            Me.webFormsField = value
            Me.RaisePropertyChanged("WebForms")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=7), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebEmailTemplates() As WebEmailTemplate()
        Get
            Return Me.webEmailTemplatesField
        End Get
        Set
            Me.webEmailTemplatesField = value
            Me.RaisePropertyChanged("WebEmailTemplates")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=8), _
     System.Xml.Serialization.XmlArrayItemAttribute("InfinityPart", GetType(WebInfinityPart), IsNullable:=false), _
     System.Xml.Serialization.XmlArrayItemAttribute("MembershipPart", GetType(WebMembershipPart), IsNullable:=false), _
     System.Xml.Serialization.XmlArrayItemAttribute("DonationPart", GetType(WebDonationPart), IsNullable:=false)>  _
    Public Property WebParts() As WebPartBase()
        Get
            Return Me.webPartsField
        End Get
        Set
            Me.webPartsField = value
            Me.RaisePropertyChanged("WebParts")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=9), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebTemplates() As WebTemplate()
        Get
            Return Me.webTemplatesField
        End Get
        Set
            Me.webTemplatesField = value
            Me.RaisePropertyChanged("WebTemplates")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=10), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebPages() As WebPage()
        Get
            Return Me.webPagesField
        End Get
        Set
            Me.webPagesField = value
            Me.RaisePropertyChanged("WebPages")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=11), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebThemes() As WebTheme()
        Get
            Return Me.webThemesField
        End Get
        Set
            Me.webThemesField = value
            Me.RaisePropertyChanged("WebThemes")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property WebMicrositeSettings() As WebMicrositeSettings
        Get
            Return Me.webMicrositeSettingsField
        End Get
        Set
            Me.webMicrositeSettingsField = value
            Me.RaisePropertyChanged("WebMicrositeSettings")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=13), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebDocuments() As WebDocument()
        Get
            Return Me.webDocumentsField
        End Get
        Set
            Me.webDocumentsField = value
            Me.RaisePropertyChanged("WebDocuments")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=14), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebSiteSettings() As WebSiteSetting()
        Get
            Return Me.webSiteSettingsField
        End Get
        Set
            Me.webSiteSettingsField = value
            Me.RaisePropertyChanged("WebSiteSettings")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=15), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebTaskGroups() As WebTaskGroup()
        Get
            Return Me.webTaskGroupsField
        End Get
        Set
            Me.webTaskGroupsField = value
            Me.RaisePropertyChanged("WebTaskGroups")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(1)>  _
    Public Property ClientSitesID() As Integer
        Get
            Return Me.clientSitesIDField
        End Get
        Set
            Me.clientSitesIDField = value
            Me.RaisePropertyChanged("ClientSitesID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(1)>  _
    Public Property Version() As Integer
        Get
            Return Me.versionField
        End Get
        Set
            Me.versionField = value
            Me.RaisePropertyChanged("Version")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property LockArtifacts() As Boolean
        Get
            Return Me.lockArtifactsField
        End Get
        Set
            Me.lockArtifactsField = value
            Me.RaisePropertyChanged("LockArtifacts")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ArtifactPrefix() As String
        Get
            Return Me.artifactPrefixField
        End Get
        Set
            Me.artifactPrefixField = value
            Me.RaisePropertyChanged("ArtifactPrefix")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebRole
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each role nests its own WebTaskGroupAssignments wrapper as its only child element; a Nothing
    ''' array writes no wrapper.
    ''' </summary>
    Private webTaskGroupAssignmentsField() As WebTaskGroupAssignment
    
    Private nameField As String
    
    ''' <summary>
    ''' ID has no Specified flag and is a value type, so it is written on every role element.
    ''' </summary>
    Private idField As System.Guid
    
    Private roleIconIDField As System.Guid
    
    ''' <summary>
    ''' The serializer matches RoleIconIDSpecified to RoleIconID by name: RoleIconID is written only
    ''' while this flag is True, and reading a RoleIconID attribute sets it True.
    ''' </summary>
    Private roleIconIDFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0), _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebTaskGroupAssignments() As WebTaskGroupAssignment()
        Get
            Return Me.webTaskGroupAssignmentsField
        End Get
        Set
            Me.webTaskGroupAssignmentsField = value
            Me.RaisePropertyChanged("WebTaskGroupAssignments")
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
    Public Property RoleIconID() As System.Guid
        Get
            Return Me.roleIconIDField
        End Get
        Set
            ' Setting RoleIconID does not touch RoleIconIDSpecified, so a caller must also set
            ' that flag to True, or the new icon ID is silently left out on write.
            Me.roleIconIDField = value
            Me.RaisePropertyChanged("RoleIconID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RoleIconIDSpecified() As Boolean
        Get
            Return Me.roleIconIDFieldSpecified
        End Get
        Set
            ' XmlIgnore keeps this flag from being an attribute of its own; the serializer only
            ' reads and sets it through the RoleIconIDSpecified naming pattern.
            Me.roleIconIDFieldSpecified = value
            Me.RaisePropertyChanged("RoleIconIDSpecified")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebTaskGroupAssignment
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds only a Guid reference; nothing in this class checks it against the IDs of the
    ''' WebTaskGroups items on WebPageModelSpec.
    ''' </summary>
    Private taskGroupIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TaskGroupID() As System.Guid
        Get
            Return Me.taskGroupIDField
        End Get
        Set
            Me.taskGroupIDField = value
            Me.RaisePropertyChanged("TaskGroupID")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebFolder
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Folders nest recursively through this array, each child written as a Folder element inside a
    ''' Folders wrapper, so the tree can be any depth but must not contain a folder reachable from
    ''' itself, since writing walks it depth-first.
    ''' </summary>
    Private foldersField() As WebFolder
    
    Private nameField As String
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' Starts at Pages to match DefaultValue(WebFolderType.Pages), so a Pages folder writes no
    ''' FolderType attribute and an absent attribute reads back as Pages.
    ''' </summary>
    Private folderTypeField As WebFolderType = WebFolderType.Pages
    
    ''' <summary>
    ''' A PrimaryKey of 0 is omitted on write and restored by this initializer on read, while any
    ''' other integer is written as an attribute.
    ''' </summary>
    Private primaryKeyField As Integer = 0
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0), _
     System.Xml.Serialization.XmlArrayItemAttribute("Folder", IsNullable:=false)>  _
    Public Property Folders() As WebFolder()
        Get
            Return Me.foldersField
        End Get
        Set
            Me.foldersField = value
            Me.RaisePropertyChanged("Folders")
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
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(WebFolderType.Pages)>  _
    Public Property FolderType() As WebFolderType
        Get
            Return Me.folderTypeField
        End Get
        Set
            Me.folderTypeField = value
            Me.RaisePropertyChanged("FolderType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property PrimaryKey() As Integer
        Get
            Return Me.primaryKeyField
        End Get
        Set
            Me.primaryKeyField = value
            Me.RaisePropertyChanged("PrimaryKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Each folder raises only its own event, so a change to a nested folder's property does
        ' not notify the folders above it.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
