' Declares the reply and context types that are exchanged with the web service API through XML
' serialization. They cover session start and end, service and database details, security
' features, site hierarchy, search lists, reports and report models. Every class is a bag of
' public fields with no methods. XmlSerializer turns each field into a child element named after
' the field, or into an attribute where XmlAttribute is applied, so field names, item names and
' attributes together form the wire contract. Larger replies are built from smaller ones, and the
' folder and node types hold arrays of their own type to form trees.
Namespace ServiceProxy

    ''' <summary>
    ''' Bundles several per-feature replies into one reply so the session can start with a single
    ''' round trip. Each nested reply field may be Nothing, and the serializer then writes no
    ''' element for it, so callers must check each field before using it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SessionStartReply
        Inherits Object

        Public Navigation As ShellGetNavigationReply

        Public Favorites As UserFavoritesGetReply

        Public UserInfo As CurrentUserInfoGetReply

        Public UserHomePage As UserHomePageGetReply

        Public Settings As ShellSettingsGetReply

        Public HostingInfo As HostingSettings

        Public PasswordInfo As PasswordExpirationInfo

        ''' <summary>
        ''' An Integer is a value type, so this element is always written. If the element is missing
        ''' when reading, the field keeps 0. Nothing in this class checks the range.
        ''' </summary>
        Public BrowserUserInactivityTimeoutInSeconds As Integer

        Public AllProductsExpiredInfo As AllProductsExpiredReply

        Public InstalledProductList As GetInstalledProductListReply

        ''' <summary>
        ''' Written as an XML attribute, not a child element. A Nothing value produces no attribute,
        ''' and reading a reply without the attribute leaves the field Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public SessionKey As String

        ''' <summary>
        ''' DefaultValue(True) and the True initializer work as a pair. When the field is True, the
        ''' serializer skips the attribute. When reading, a missing attribute leaves the
        ''' initializer's True in place, so only False ever appears on the wire. If the initializer
        ''' were removed but DefaultValue kept, a True value would still be omitted on write yet
        ''' read back as False.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(True)>  _
        Public CanCustomizeHomePage As Boolean = True

        ''' <summary>
        ''' Follows the same DefaultValue-plus-initializer pairing as CanCustomizeHomePage, so a
        ''' missing attribute reads as True.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(True)>  _
        Public AutoGetDeferredResult As Boolean = True
    End Class

    ''' <summary>
    ''' The two Guid fields are value types and are always written. A reply that lacks either
    ''' element reads back as Guid.Empty, not Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CurrentUserInfoGetReply
        Inherits Object

        Public UserName As String

        Public ChangeAgentID As System.Guid

        Public AuthenticationType As String

        Public AppUserID As System.Guid

        ''' <summary>
        ''' Boolean elements are always written. A missing element reads as False, so False cannot
        ''' be told apart from "not sent".
        ''' </summary>
        Public IsSysAdmin As Boolean

        Public CanChangePassword As Boolean
    End Class

    ''' <summary>
    ''' Has no fields, so it serializes as an empty element. Its only role is to give the operation
    ''' a typed reply.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SessionEndReply
        Inherits Object
    End Class

    ''' <summary>
    ''' Every field is an Integer and is written even when it is 0. A missing element also reads as
    ''' 0, and nothing here enforces limits or relations, such as between FileUploadChunkSize and
    ''' FileUploadMaxRequestLengthKB.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ServiceConfigInfo
        Inherits Object

        Public MaxRequestLengthKB As Integer

        Public FileUploadMaxRequestLengthKB As Integer

        Public FileUploadChunkSize As Integer

        Public FileDownloadTimeOutSeconds As Integer

        Public AdHocQueryTimeOutSecondsDefault As Integer
    End Class

    ''' <summary>
    ''' Holds descriptive strings only, and nothing here parses or validates them. Any field left
    ''' Nothing is omitted from the XML and reads back as Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ServiceDatabaseInfo
        Inherits Object

        Public SQLVersion As String

        Public SQLProductVersion As String

        Public SQLServerName As String

        Public SQLDatabaseName As String

        Public SQLMachineName As String

        Public SQLInstanceName As String

        Public SQLEdition As String

        Public ConnectionDataSource As String

        Public ConnectionInitialCatalog As String

        Public AppInstallationName As String

        Public AppSerialNumber As String

        Public DatabaseDBRevisionKey As String

        Public SiteID As String
    End Class

    ''' <summary>
    ''' Groups the version, database and configuration parts into one reply. Each part can be
    ''' Nothing independently.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ServiceInfoGetReply
        Inherits Object

        Public VersionInfo As ServiceVersionInfo

        Public DBInfo As ServiceDatabaseInfo

        Public ConfigInfo As ServiceConfigInfo

        ''' <summary>
        ''' Carried alongside DBInfo.DatabaseDBRevisionKey as a separate string. No code in these
        ''' types compares the two.
        ''' </summary>
        Public ServerDBRevisionKey As String
    End Class

    ''' <summary>
    ''' Most version values here are ServiceVersionDescriptor objects, while the OS service pack and
    ''' OS version string stay plain strings. ServiceVersion itself is a bare Integer that is always
    ''' written.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ServiceVersionInfo
        Inherits Object

        Public ServiceVersion As Integer

        Public AssemblyVersion As ServiceVersionDescriptor

        Public OSVersion As ServiceVersionDescriptor

        Public OSServicePack As String

        Public OSVersionString As String

        Public FrameworkVersion As ServiceVersionDescriptor

        Public AppServiceAssemblyVersion As ServiceVersionDescriptor

        Public DorveTecAssemblyVersion As ServiceVersionDescriptor

        ''' <summary>
        ''' No XmlArrayItem is given, so each entry is written as an element named
        ''' ServiceComponentInfo inside a ServiceComponents wrapper. A Nothing array writes no
        ''' wrapper, and a missing wrapper reads as Nothing rather than as an empty array.
        ''' </summary>
        Public ServiceComponents() As ServiceComponentInfo
    End Class

    ''' <summary>
    ''' The numeric parts and the Version string are independent fields. Nothing keeps them
    ''' consistent, so a reply can carry, for example, Major 1 alongside a Version string that says
    ''' something else.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ServiceVersionDescriptor
        Inherits Object

        Public Major As Integer

        Public Minor As Integer

        Public Build As Integer

        Public Revision As Integer

        Public MajorRevision As Integer

        ''' <summary>
        ''' The element name is taken from the field name exactly as written. Renaming this field
        ''' would change the XML element it reads and writes, and values from the other side would
        ''' no longer map onto it.
        ''' </summary>
        Public MinorRevison As Integer

        Public Version As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ServiceComponentInfo
        Inherits Object

        Public AssemblyName As String

        Public AssemblyVersion As ServiceVersionDescriptor
    End Class

    ''' <summary>
    ''' Both fields are filled from the service's answer. DBSPID is an Integer and reads as 0 if the
    ''' element is missing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class PingReply
        Inherits Object

        Public EchoedMessage As String

        Public DBSPID As Integer
    End Class

    ''' <summary>
    ''' Wraps a DataFormItem from a separate XmlTypes namespace. That type is serialized with its
    ''' own mapping, not with the namespace declared on this class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class AppInvokeServiceProcessResult
        Inherits Object

        Public DataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    End Class

    ''' <summary>
    ''' Adds one more level of wrapping, so the data form sits at InvokeServiceReply, then
    ''' InvokeServiceResult, then DataFormItem. Any level can be Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class InvokeServiceReply
        Inherits Object

        Public InvokeServiceResult As AppInvokeServiceProcessResult
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class GetFormatPhonesSettingReply
        Inherits Object

        Public FormatPhones As Boolean
    End Class

    ''' <summary>
    ''' LastMonth is a plain Integer. No range is checked here, and a missing element reads as 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class GetFiscalYearLastMonthReply
        Inherits Object

        Public LastMonth As Integer
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class GetAvailableREDatabasesReply
        Inherits Object

        ''' <summary>
        ''' XmlArrayItem("db") names each entry, so two names are written as a Databases element
        ''' holding two db child elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("db")>  _
        Public Databases() As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataSourceGetLastUpdatedReply
        Inherits Object

        ''' <summary>
        ''' Date is a value type, so the element is always written. If it is missing when reading,
        ''' the field stays at Date.MinValue.
        ''' </summary>
        Public LastUpdated As Date
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SelectionGetQueryInfoReply
        Inherits Object

        ''' <summary>
        ''' The enum has no matching Specified flag, so it is always written, even at its first
        ''' member.
        ''' </summary>
        Public QueryType As SelectionQueryType

        Public QueryID As System.Guid
    End Class

    ''' <summary>
    ''' Has no fields and, like the other empty replies here, serializes as an empty element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SystemRoleAddWebLocalUserReply
        Inherits Object
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SyncRoleUsersReply
        Inherits Object
    End Class

    ''' <summary>
    ''' Has the same shape and the same "r" item name as GetSiteHierarchyReply, so rows from either
    ''' reply can be handled by the same code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SiteFilterGetRowsReply
        Inherits Object

        <System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
        Public SiteHierarchy() As SiteHierarchyRow
    End Class

    ''' <summary>
    ''' Every field is an attribute, so one row is a single r element with no children. The
    ''' hierarchy is flat, with links through ParentSiteID. Nothing in these types builds the tree
    ''' or checks that every parent exists.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SiteHierarchyRow
        Inherits Object

        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public SiteID As System.Guid

        ''' <summary>
        ''' A Guid can never be Nothing, so a row always carries some parent value. These types do
        ''' not define which value marks a top-level site.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ParentSiteID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Name As String

        ''' <summary>
        ''' Sequence is a String. If rows are sorted by it, the sort is textual: "10" comes before
        ''' "9".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Sequence As String

        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Selected As Boolean
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SecurityUserGrantedFeatureReply
        Inherits Object

        ''' <summary>
        ''' Boolean attributes without DefaultValue are always written, so Granted is present in
        ''' every reply.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Granted As Boolean
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SecurityRoleFeature
        Inherits Object

        ''' <summary>
        ''' DefaultValue(SecurityGrantState.None) matches the initializer. A feature in the None
        ''' state writes no State attribute, and a missing attribute reads back as None.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(SecurityGrantState.None)>  _
        Public State As SecurityGrantState = SecurityGrantState.None

        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Name As String

        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Description As String

        ''' <summary>
        ''' ID is a Guid attribute and is always written, unlike the string attributes, which are
        ''' dropped when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public PermissionID As String
    End Class

    ''' <summary>
    ''' A folder node in the role-feature permission tree. Folders nests child folders of the same
    ''' type to any depth, and the other arrays hold the features of each category inside that
    ''' folder. XmlSerializer follows the tree recursively and fails on circular references, so a
    ''' folder must not appear inside its own subtree.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SecurityRoleFeatureFolder
        Inherits Object

        Public Name As String

        ''' <summary>
        ''' Child folders are written as f items. The top-level reply uses "folders" for the same
        ''' type.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public Folders() As SecurityRoleFeatureFolder

        ''' <summary>
        ''' Each category uses a short item name. These strings are what the XML contains, so
        ''' changing one breaks the reading of replies that use the old name.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ad")>  _
        Public AddForms() As SecurityRoleFeature

        <System.Xml.Serialization.XmlArrayItemAttribute("ed")>  _
        Public EditForms() As SecurityRoleFeature

        <System.Xml.Serialization.XmlArrayItemAttribute("vw")>  _
        Public ViewForms() As SecurityRoleFeature

        <System.Xml.Serialization.XmlArrayItemAttribute("lst")>  _
        Public DataLists() As SecurityRoleFeature

        <System.Xml.Serialization.XmlArrayItemAttribute("op")>  _
        Public RecordOps() As SecurityRoleFeature

        <System.Xml.Serialization.XmlArrayItemAttribute("dash")>  _
        Public Dashboards() As SecurityRoleFeature

        <System.Xml.Serialization.XmlArrayItemAttribute("bp")>  _
        Public BusinessProcesses() As SecurityRoleFeature

        <System.Xml.Serialization.XmlArrayItemAttribute("sq")>  _
        Public SmartQueries() As SecurityRoleFeature

        <System.Xml.Serialization.XmlArrayItemAttribute("kpi")>  _
        Public Kpis() As SecurityRoleFeature

        <System.Xml.Serialization.XmlArrayItemAttribute("qv")>  _
        Public QueryViews() As SecurityRoleFeature

        <System.Xml.Serialization.XmlArrayItemAttribute("rep")>  _
        Public Reports() As SecurityRoleFeature

        <System.Xml.Serialization.XmlArrayItemAttribute("sp")>  _
        Public SystemPrivileges() As SecurityRoleFeature

        <System.Xml.Serialization.XmlArrayItemAttribute("sl")>  _
        Public SearchLists() As SecurityRoleFeature

        <System.Xml.Serialization.XmlArrayItemAttribute("me")>  _
        Public MapEntities() As SecurityRoleFeature
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SecurityGetRoleFeaturePermTreeReply
        Inherits Object

        ''' <summary>
        ''' Top-level folders are written as folders items, while nested ones use f, as set on
        ''' SecurityRoleFeatureFolder.Folders. Both names map to the same class.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("folders")>  _
        Public Folders() As SecurityRoleFeatureFolder
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class GetSiteHierarchyReply
        Inherits Object

        <System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
        Public SiteHierarchy() As SiteHierarchyRow
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class GetADGroupSidReply
        Inherits Object

        ''' <summary>
        ''' A single string attribute. A Nothing value produces no attribute at all.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Sid As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SearchListGetTranslationReply
        Inherits Object

        Public Translation As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SearchListGetMetaDataReply
        Inherits Object

        ''' <summary>
        ''' Three definitions come from the XmlTypes namespace and use that namespace's own
        ''' serialization mapping. Each can be Nothing.
        ''' </summary>
        Public OutputDefinition As Eltelix.DorveTec.XmlTypes.SearchListOutputType

        Public FilterFormDefinition As Eltelix.DorveTec.XmlTypes.FormMetaData

        Public SearchListSpec As Eltelix.DorveTec.XmlTypes.SearchListSpec

        ''' <summary>
        ''' Both optional field lists use the item name f. Each list sits in its own wrapper
        ''' element, so the names do not collide.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public OptionalOutputFields() As String

        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public OptionalFilterFields() As String

        ''' <summary>
        ''' DefaultValue("") and the "" initializer work as a pair. An empty value is not written,
        ''' and a missing attribute reads as "", not Nothing. The same rule applies to ImageKey,
        ''' HelpKey, ExactMatchField, ExactMatchCriteriaField and SearchListNameUIOverride.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public QuickFindField As String = ""

        ''' <summary>
        ''' Has no default, unlike its neighbours. A missing attribute leaves it Nothing, so callers
        ''' must tell "" apart from Nothing for this field only.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public SearchListName As String

        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ImageKey As String = ""

        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public HelpKey As String = ""

        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ExactMatchField As String = ""

        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ExactMatchCriteriaField As String = ""

        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public SearchListNameUIOverride As String = ""
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class AttributeContext
        Inherits Object

        ''' <summary>
        ''' AttributeCategoryID is a String here, not a Guid, so no format is checked when it is
        ''' read.
        ''' </summary>
        Public AttributeCategoryID As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class RecordContext
        Inherits Object

        ''' <summary>
        ''' RecordID and RecordType are both strings, and nothing here checks their format.
        ''' </summary>
        Public RecordID As String

        Public RecordType As String
    End Class

    ''' <summary>
    ''' Describes a security context sent with a request. The feature's Guid is always written. The
    ''' feature type is written only when it is not None, and RecordContext and AttributeContext are
    ''' optional, so their elements are omitted when they are Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class RequestSecurityContext
        Inherits Object

        Public SecurityFeatureID As System.Guid

        ''' <summary>
        ''' The fully qualified enum name in the attribute must match the initializer. If they
        ''' differ, an omitted element would read back as a different value than the one that caused
        ''' it to be omitted.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(Eltelix.DorveTec.WebAPI.ServiceProxy.SecurityFeatureType.None)>  _
        Public SecurityFeatureType As SecurityFeatureType = Eltelix.DorveTec.WebAPI.ServiceProxy.SecurityFeatureType.None

        Public RecordContext As RecordContext

        Public AttributeContext As AttributeContext
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SearchListGetListOutputRow
        Inherits Object

        Public ID As System.Guid

        Public Name As String

        ''' <summary>
        ''' An empty Description is not written, and a missing element reads as "".
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute("")>  _
        Public Description As String = ""

        Public RecordType As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SearchListGetListReply
        Inherits Object

        ''' <summary>
        ''' IsNullable:=False means Nothing entries in Rows are skipped when writing instead of
        ''' being sent as nil r elements. The count of r elements can therefore be lower than the
        ''' array length.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=False)>  _
        Public Rows() As SearchListGetListOutputRow
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SearchListFormSupportsWebUIReply
        Inherits Object

        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public WebUIEnabled As Boolean
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ReportsSaveLinkedReportReply
        Inherits Object
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ReportsPublishServerReportToCatalogReply
        Inherits Object

        ''' <summary>
        ''' SpecID is a Guid attribute, so it is always written, even as Guid.Empty.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public SpecID As System.Guid
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ReportsGetURLsReply
        Inherits Object

        ''' <summary>
        ''' Both URLs are plain strings, and nothing here checks their form. Either one may be
        ''' Nothing if the service leaves it out.
        ''' </summary>
        Public WebServiceURL As String

        Public RenderingEngineURL As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ReportsGetReportSpecByNameReply
        Inherits Object

        Public ReportSpec As Eltelix.DorveTec.XmlTypes.ReportSpec
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ReportsGetReportSpecReply
        Inherits Object

        ''' <summary>
        ''' Unlike ReportsGetReportSpecByNameReply, this reply also carries the parameters as a
        ''' DataFormItem, which may be Nothing.
        ''' </summary>
        Public ReportSpec As Eltelix.DorveTec.XmlTypes.ReportSpec

        Public Parameters As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    End Class

    ''' <summary>
    ''' Uses a different XML namespace from the other types here. Its Label and Value elements are
    ''' qualified by that namespace when nested inside replies from the main namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/sqlserver/2005/06/30/reporting/reportingservices")>  _
    Public Class ValidValue
        Inherits Object

        Public Label As String

        Public Value As String
    End Class

    ''' <summary>
    ''' A report parameter description in the same separate namespace as ValidValue. Each value-type
    ''' field is paired with an XmlIgnore Specified flag. The serializer writes the value only when
    ''' its flag is True and sets the flag to True when the element is read, which lets a missing
    ''' element be told apart from False or the enum's first member.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/sqlserver/2005/06/30/reporting/reportingservices")>  _
    Public Class ReportParameter
        Inherits Object

        Public Name As String

        ''' <summary>
        ''' The brackets are needed because Type is a reserved word in Visual Basic. The XML element
        ''' is still named Type.
        ''' </summary>
        Public [Type] As ParameterTypeEnum

        ''' <summary>
        ''' If Type is assigned but this flag is left False, no Type element is written. When
        ''' reading, the flag becomes True only if a Type element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public TypeSpecified As Boolean

        ''' <summary>
        ''' Nullable, AllowBlank, MultiValue and QueryParameter each follow the same rule: the value
        ''' travels only when its Specified flag is True.
        ''' </summary>
        Public Nullable As Boolean

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public NullableSpecified As Boolean

        Public AllowBlank As Boolean

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public AllowBlankSpecified As Boolean

        Public MultiValue As Boolean

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public MultiValueSpecified As Boolean

        Public QueryParameter As Boolean

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public QueryParameterSpecified As Boolean

        ''' <summary>
        ''' Prompt is a string, so a Specified flag is not needed. A Nothing value already omits the
        ''' element.
        ''' </summary>
        Public Prompt As String

        Public PromptUser As Boolean

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public PromptUserSpecified As Boolean

        ''' <summary>
        ''' Each dependency is written as a Dependency element inside a Dependencies wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Dependency")>  _
        Public Dependencies() As String

        Public ValidValuesQueryBased As Boolean

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public ValidValuesQueryBasedSpecified As Boolean

        ''' <summary>
        ''' No item name is given, so each entry is written as a ValidValue element.
        ''' </summary>
        Public ValidValues() As ValidValue

        Public DefaultValuesQueryBased As Boolean

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public DefaultValuesQueryBasedSpecified As Boolean

        ''' <summary>
        ''' Default values travel as strings in Value items, whatever the parameter's Type is.
        ''' Callers convert them if needed.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Value")>  _
        Public DefaultValues() As String

        ''' <summary>
        ''' State and StateSpecified work like the other pairs. A State that is not flagged as
        ''' specified is neither written nor trusted after reading.
        ''' </summary>
        Public State As ParameterStateEnum

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public StateSpecified As Boolean

        Public ErrorMessage As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ReportsGetReportParametersReply
        Inherits Object

        ''' <summary>
        ''' Each entry is written as a ReportParameter element in this reply's namespace. Its child
        ''' members use the namespace declared on ReportParameter.
        ''' </summary>
        Public Parameters() As ReportParameter
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ReportsGetDataSourceReply
        Inherits Object

        Public DataSourcePath As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ReportsGenerateReportModelReply
        Inherits Object

        ''' <summary>
        ''' ReportModel is a single string element, while ModelID travels as an attribute. Either
        ''' can be Nothing.
        ''' </summary>
        Public ReportModel As String

        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ModelID As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ReportModelQueryViewField
        Inherits Object

        ''' <summary>
        ''' Name is the only field, written as an attribute, so a field is an empty element that
        ''' carries only that attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Name As String
    End Class

    ''' <summary>
    ''' A tree node: Nodes holds child nodes of the same type, and Fields lists the fields at this
    ''' level. The paths are plain string attributes that nothing here checks against the tree, and,
    ''' as with the folder tree, circular references cause serialization to fail.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ReportModelQueryViewNode
        Inherits Object

        Public Fields() As ReportModelQueryViewField

        Public Nodes() As ReportModelQueryViewNode

        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ViewPath As String

        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public DisplayPath As String

        ''' <summary>
        ''' IDSetFilterID is a Guid attribute, so it is always written, even as Guid.Empty.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public IDSetFilterID As System.Guid
    End Class

End Namespace
