' Defines the data classes that XmlSerializer fills from the service's XML replies and writes back
' out, grouped by service area: ad hoc queries, user search, page and settings data, smart
' queries, smart fields and the shell. The classes hold public fields and no logic. Data flows
' from an XML element into a field, and from there into nested classes and arrays that are read
' the same way. All classes sit in one XML namespace. Field initializers paired with DefaultValue
' attributes decide which members are left out when an object is written. No class shares state
' with another, so no call order applies.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ServiceProxy

#Region "AdHocQuery Service Proxies"

    ''' <summary>
    ''' Every class in this file carries the same five attributes. Serializable permits runtime
    ''' serialization, and DebuggerStepThrough makes the debugger step over the class.
    ''' DesignerCategory("code") opens it in code view. XmlType places the type in the service's XML
    ''' namespace; elements in another namespace are not mapped onto it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class AdHocQuerySortField

        ''' <summary>
        ''' An XML attribute with DefaultValue "" is not written when empty. The String.Empty
        ''' initializer makes a fresh instance match that default, so a missing attribute reads back
        ''' as an empty string rather than Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), _
         System.ComponentModel.DefaultValueAttribute("")> _
        Public AliasName As String = String.Empty

        ''' <summary>
        ''' Follows the same rule as AliasName: FieldName="Amount" is written as an attribute, while
        ''' an empty name is left out.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), _
         System.ComponentModel.DefaultValueAttribute("")> _
        Public FieldName As String = String.Empty

        ''' <summary>
        ''' Starts at Ascending and is written as an attribute holding the enum member's name.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), _
         System.ComponentModel.DefaultValueAttribute(0)> _
        Public SortOrder As SortOrder = SortOrder.Ascending

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class AdHocQueryIDSetInfo

        ''' <summary>
        ''' Has no DefaultValue, so it is written as a child element on every serialization, even
        ''' when never assigned.
        ''' </summary>
        Public IDSetID As System.Guid

        ''' <summary>
        ''' DefaultValue(False) plus a False initializer means only True is written, and a missing
        ''' element leaves False.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(False)> _
        Public IsStatic As Boolean = False

        ''' <summary>
        ''' With -1 as both the initializer and the default, a count of -1 is omitted and a missing
        ''' element reads back as -1. A count of 250, by contrast, is written as
        ''' &lt;NumRows&gt;250&lt;/NumRows&gt;.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(-1)> _
        Public NumRows As Integer = -1

        ''' <summary>
        ''' Same rule as IsStatic: only True appears in the XML.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(False)> _
        Public UseInQueryDesigner As Boolean = False

        ''' <summary>
        ''' Same rule again; the three Boolean flags are independent and can be set in any
        ''' combination.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(False)> _
        Public IsInUseByAdHocQuery As Boolean = False

    End Class
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class AdHocQueryPermissionedRole

        ''' <summary>
        ''' Both role fields are XML attributes without defaults, so each role writes both of them
        ''' every time.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public SystemRoleID As System.Guid

        ''' <summary>
        ''' A single Boolean holds the grant-or-deny choice, so there is no third state. False is
        ''' written out, not dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public GrantOrDeny As Boolean

    End Class

    ''' <summary>
    ''' The four GetDefinition reply classes have the same two fields. Because they are separate
    ''' classes, the serializer maps each one to its own XML type name, and a change to one leaves
    ''' the others untouched.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class AdHocQueryGetDefinitionReply
        ''' <summary>
        ''' Read as a nested element. If the element is missing, the field stays Nothing.
        ''' </summary>
        Public AdHocQuery As Eltelix.DorveTec.WebAPI.ServiceProxy.AdHocQuery

        ''' <summary>
        ''' Without an XmlArrayItem attribute, each node sits inside an AdHocQueryNodesUsed wrapper
        ''' under the element name the serializer derives from QueryViewTreeNode. A missing wrapper
        ''' leaves Nothing, and an empty wrapper gives a zero-length array, so readers must handle
        ''' both.
        ''' </summary>
        Public AdHocQueryNodesUsed() As QueryViewTreeNode
    End Class

    ''' <summary>
    ''' Same shape as AdHocQueryGetDefinitionReply, read under its own type name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class AdHocQueryGetDefinitionForReportReply
        Public AdHocQuery As Eltelix.DorveTec.WebAPI.ServiceProxy.AdHocQuery

        Public AdHocQueryNodesUsed() As QueryViewTreeNode
    End Class

    ''' <summary>
    ''' Same two fields again, as a distinct XML type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class AdHocQueryGetDefinitionForDataListReply
        Public AdHocQuery As Eltelix.DorveTec.WebAPI.ServiceProxy.AdHocQuery

        Public AdHocQueryNodesUsed() As QueryViewTreeNode
    End Class

    ''' <summary>
    ''' Same two fields, as the fourth distinct XML type of this shape.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class AdHocQueryGetDefinitionForSmartQueryReply
        Public AdHocQuery As Eltelix.DorveTec.WebAPI.ServiceProxy.AdHocQuery

        Public AdHocQueryNodesUsed() As QueryViewTreeNode
    End Class

    ''' <summary>
    ''' Has no members, so its XML form is an empty element, and reading it yields an instance with
    ''' nothing to inspect.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class AdHocQueryDeleteReply
    End Class

    ''' <summary>
    ''' Three string attributes with no initializer or default. A field left Nothing is not written,
    ''' and a missing attribute reads back as Nothing, not as an empty string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class AdHocQueryBuildReportDefinitionReply

        ''' <summary>
        ''' Because report XML travels as attribute text, the serializer escapes its markup, so &lt;
        ''' and &amp; are written as &amp;lt; and &amp;amp; and restored on reading.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ReportDefinitionXML As String

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ReportDataSourceName As String

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public SystemDataSourceReference As String
    End Class

#End Region


#Region "UserSearchListTaskHistory Service Proxies"

    ''' <summary>
    ''' Unattributed fields are written as child elements named after the fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserSearchListTaskHistoryItem
        Public ID As System.Guid

        ''' <summary>
        ''' Has no initializer, so a missing Name element reads back as Nothing.
        ''' </summary>
        Public Name As String

        Public SearchListID As System.Guid

        Public TaskID As System.Guid

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserSearchListTaskHistoryGetListReply
        ''' <summary>
        ''' Array items use the element name derived from UserSearchListTaskHistoryItem. A missing
        ''' Items element leaves the array Nothing rather than empty.
        ''' </summary>
        Public Items() As UserSearchListTaskHistoryItem
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserSearchListTaskHistoryGetReply
        ''' <summary>
        ''' The full name points to the same DataFormItem type that the DataForms Imports brings
        ''' into scope.
        ''' </summary>
        Public Parameters As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    End Class

#End Region

#Region "UserPrimarySite Service Proxies"

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserPrimarySiteGetReply
        ''' <summary>
        ''' The only field in the reply. A missing SiteID element leaves the Guid at its default
        ''' value.
        ''' </summary>
        Public SiteID As System.Guid
    End Class

#End Region

#Region "UserPageHistory Service Proxies"

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserPageHistoryUpdateReply
        ''' <summary>
        ''' Each entry is written as an &lt;f&gt; element inside &lt;History&gt;, so two entries
        ''' give &lt;History&gt;&lt;f&gt;…&lt;/f&gt;&lt;f&gt;…&lt;/f&gt;&lt;/History&gt;.
        ''' IsNullable:=False means a Nothing entry is skipped instead of being written as an
        ''' xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f", IsNullable:=False)> _
        Public History() As UserPageHistoryItem
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserPageHistoryGetReply
        ''' <summary>
        ''' Uses the same f item name as UserPageHistoryUpdateReply, so both replies read and write
        ''' History identically.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f", IsNullable:=False)> _
        Public History() As UserPageHistoryItem
    End Class

#End Region

#Region "UserMultiPageHistory Service Proxies"

    ''' <summary>
    ''' Pairs one page Guid with that page's own history array, so each page's entries stay grouped
    ''' under it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class MultiPageHistory

        Public PageID As System.Guid

        ''' <summary>
        ''' Items here are named h, unlike the f used for the same UserPageHistoryItem type in the
        ''' single-page replies. The item name must match the service's XML or the entries are not
        ''' read.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("h", IsNullable:=False)> _
        Public History() As UserPageHistoryItem
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserMultiPageHistoryGetReply

        ''' <summary>
        ''' Nesting puts h at two levels. One page with one entry becomes
        ''' &lt;History&gt;&lt;h&gt;&lt;PageID&gt;…&lt;/PageID&gt;&lt;History&gt;&lt;h&gt;…&lt;/h&gt;&lt;/History&gt;&lt;/h&gt;&lt;/History&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("h", IsNullable:=False)> _
        Public History() As MultiPageHistory

    End Class

#End Region

#Region "UserHomePage Service Proxies"

    ''' <summary>
    ''' An empty reply like AdHocQueryDeleteReply; only its type name reaches the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserHomePageSaveReply
    End Class

#End Region

#Region "UserFavorites Service Proxies"

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserFavoritesSaveReply
    End Class

#End Region

#Region "UserDataListSettings Service Proxies"

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserDataListSettingsGetReply

        ''' <summary>
        ''' Read as one nested element; a missing element leaves Nothing.
        ''' </summary>
        Public Parameters As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

    End Class

#End Region

#Region "UserDataFormSettings Service Proxies"

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserDataFormSettingsUpdateReply
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserDataFormSettingsGetReply
        ''' <summary>
        ''' Same DataFormItem payload as UserDataListSettingsGetReply, but under this reply's own
        ''' type name.
        ''' </summary>
        Public Parameters As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    End Class

#End Region

#Region "ShellSettings Service Proxies"

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellSettingsSaveReply
    End Class

#End Region

#Region "BatchSettings Service Proxies"

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class BatchSettingsSaveReply
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class BatchSettingsGetReply

        ''' <summary>
        ''' Nested BatchSettings element, read into a new instance or left Nothing when missing.
        ''' </summary>
        Public Settings As Eltelix.DorveTec.WebAPI.ServiceProxy.BatchSettings

    End Class

#End Region

#Region "SmartQuery Service Proxies"

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartQuerySupportsWebUIReply

        ''' <summary>
        ''' Has no DefaultValue, so the attribute is written as true or false on every
        ''' serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public WebUIEnabled As Boolean
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartQueryRefreshStaticIDSetReply

        ''' <summary>
        ''' A Guid attribute with no default, written whether or not it was assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public IDSetRegisterID As System.Guid
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartQueryInstanceUserGrantedReply

        ''' <summary>
        ''' Has no default, so Granted="false" is written explicitly and a missing attribute reads
        ''' as False.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Granted As Boolean
    End Class

    ''' <summary>
    ''' Same two attributes as AdHocQueryPermissionedRole, kept as a separate XML type, so values
    ''' move between them only by copying fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartQueryInstancePermissionedRole

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public SystemRoleID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public GrantOrDeny As Boolean
    End Class

    ''' <summary>
    ''' Matches AdHocQueryIDSetInfo except that it has no IsInUseByAdHocQuery flag and names its
    ''' designer flag UseInAdHocQueryDesigner, so the element names differ between the two types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartQueryInstanceIDSetInfo

        Public IDSetID As System.Guid

        <System.ComponentModel.DefaultValueAttribute(False)> _
        Public IsStatic As Boolean = False

        ''' <summary>
        ''' -1 is omitted when writing and restored when the element is missing, as in
        ''' AdHocQueryIDSetInfo.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(-1)> _
        Public NumRows As Integer = -1

        <System.ComponentModel.DefaultValueAttribute(False)> _
        Public UseInAdHocQueryDesigner As Boolean = False
    End Class
    ''' <summary>
    ''' Mixes the two XML forms: the two definitions are child elements, and every other field is an
    ''' attribute of the SmartQuery element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartQuery
        ''' <summary>
        ''' Nested element typed from the XmlTypes namespace; a missing element leaves Nothing.
        ''' </summary>
        Public OutputDefinition As Eltelix.DorveTec.XmlTypes.SmartQueryOutput

        Public FormDefinition As Eltelix.DorveTec.XmlTypes.SmartQueryFormDefinition

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

        ''' <summary>
        ''' Name, RecordType, TvfName and TvfParameterList all follow the empty-string rule: an
        ''' empty value is dropped, and a missing value reads back as String.Empty.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), _
         System.ComponentModel.DefaultValueAttribute("")> _
        Public Name As String = String.Empty

        <System.Xml.Serialization.XmlAttributeAttribute(), _
         System.ComponentModel.DefaultValueAttribute("")> _
        Public RecordType As String = String.Empty

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public RecordTypeID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute(), _
         System.ComponentModel.DefaultValueAttribute("")> _
        Public TvfName As String = String.Empty

        ''' <summary>
        ''' Holds the whole parameter list as a single attribute string; this class does not parse
        ''' it.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), _
         System.ComponentModel.DefaultValueAttribute("")> _
        Public TvfParameterList As String = String.Empty

        ''' <summary>
        ''' Unlike the other strings here, PrimaryKeyField has no initializer or default. A missing
        ''' attribute therefore reads back as Nothing, and a Nothing value is not written.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public PrimaryKeyField As String
    End Class
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartQueryInstanceGetMetaDataReply
        ''' <summary>
        ''' Wraps one nested SmartQueryInstance element.
        ''' </summary>
        Public SmartQueryInstance As Eltelix.DorveTec.WebAPI.ServiceProxy.SmartQueryInstance
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartQueryInstanceGetIDByNameReply

        ''' <summary>
        ''' Written as an attribute on every serialization because it has no default.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public SmartQueryInstanceID As System.Guid
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartQueryInstanceDeleteReply
    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartQueryGetMetaDataReply
        ''' <summary>
        ''' Wraps one nested SmartQuery element.
        ''' </summary>
        Public SmartQuery As Eltelix.DorveTec.WebAPI.ServiceProxy.SmartQuery
    End Class


    ''' <summary>
    ''' Only Description has a default. An empty description is dropped and a missing one reads back
    ''' as String.Empty, while a missing Name or RecordType reads back as Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartQueryGetListOutputRow

        Public ID As System.Guid

        Public Name As String

        <System.ComponentModel.DefaultValueAttribute("")> _
        Public Description As String = String.Empty

        Public RecordType As String

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartQueryGetListReply

        ''' <summary>
        ''' Each row is written as an &lt;r&gt; element inside &lt;Rows&gt;, and Nothing rows are
        ''' skipped because IsNullable is False.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=False)> _
        Public Rows() As SmartQueryGetListOutputRow

    End Class

#End Region

#Region "SmartField Service Proxies"

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartFieldSupportsWebUIReply

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public WebUIEnabled As Boolean
    End Class

    ''' <summary>
    ''' Every field is a child element; none is an attribute or has a default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartFieldParametersLoadReply
        Public FormMetadata As Eltelix.DorveTec.XmlTypes.FormMetaData

        Public DataformItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        Public DisplayName As String

        ''' <summary>
        ''' An enum element is written as the member's name, not its number.
        ''' </summary>
        Public DatatypeCode As Eltelix.DorveTec.XmlTypes.SmartFieldSpecDataType

        Public CatalogID As System.Guid

        ''' <summary>
        ''' Items take the element name derived from CodeTablePerm. A missing element leaves
        ''' Nothing.
        ''' </summary>
        Public CodeTablePermissions() As CodeTablePerm

        Public ValueRecordTypeID As System.Guid

        Public CurrencyID As System.Guid

        ''' <summary>
        ''' A Boolean with no default, so it is written whether True or False.
        ''' </summary>
        Public HasCurrencyFieldID As Boolean
    End Class

    ''' <summary>
    ''' Every field is an attribute, including the DataType enum, which appears as the member's name
    ''' in attribute text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartFieldDescription
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public RecordType As String

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Name As String

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public DataType As Eltelix.DorveTec.XmlTypes.SmartFieldSpecDataType

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public SmartFieldFolder As String
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartFieldListReply
        ''' <summary>
        ''' The wrapper and the items are both named SmartFields, so two fields give
        ''' &lt;SmartFields&gt;&lt;SmartFields …/&gt;&lt;SmartFields …/&gt;&lt;/SmartFields&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("SmartFields")> _
        Public SmartFields() As SmartFieldDescription
    End Class

    ''' <summary>
    ''' Holds the fields of SmartFieldParametersLoadReply except DataformItem and CurrencyID, as its
    ''' own XML type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SmartFieldInformationReply

        Public DisplayName As String
        Public CatalogID As System.Guid

        Public FormMetadata As Eltelix.DorveTec.XmlTypes.FormMetaData

        Public DatatypeCode As Eltelix.DorveTec.XmlTypes.SmartFieldSpecDataType

        Public CodeTablePermissions() As CodeTablePerm

        Public ValueRecordTypeID As System.Guid

        Public HasCurrencyFieldID As Boolean

    End Class

#End Region

End Namespace

Namespace ServiceProxy

#Region "ShellService Proxies"

    ''' <summary>
    ''' Description and Categories are child elements; ID, Title and ThumbnailImageKey are
    ''' attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class AvailableUIWidget

        Public Description As String

        ''' <summary>
        ''' Each category is written as a &lt;string&gt; item, the name the serializer derives from
        ''' String, inside &lt;Categories&gt;.
        ''' </summary>
        Public Categories() As String

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Title As String

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ThumbnailImageKey As String

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellGetUserAvailableUIWidgetsReply

        ''' <summary>
        ''' Items are named after AvailableUIWidget. A missing list leaves Nothing rather than an
        ''' empty array.
        ''' </summary>
        Public AvailableUIWidgets() As AvailableUIWidget

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UIWidgetInfo

        ''' <summary>
        ''' DataSource and MoreLink are nested elements from the XmlTypes namespace; either can be
        ''' missing and stay Nothing.
        ''' </summary>
        Public DataSource As Eltelix.DorveTec.XmlTypes.UIWidgetDataSource

        Public MoreLink As Eltelix.DorveTec.XmlTypes.UIWidgetMoreLink

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Title As String

        ''' <summary>
        ''' Only HasSettings="true" is written. A missing attribute reads back as False through the
        ''' initializer.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), _
         System.ComponentModel.DefaultValueAttribute(False)> _
        Public HasSettings As Boolean = False

        ''' <summary>
        ''' An enum attribute with no default, so its member name is written on every serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Size As Eltelix.DorveTec.XmlTypes.UIWidgetSize

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellGetUIWidgetReply

        ''' <summary>
        ''' Wraps one nested UIWidgetInfo element.
        ''' </summary>
        Public UIWidgetInfo As Eltelix.DorveTec.WebAPI.ServiceProxy.UIWidgetInfo

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellTaskWizardInfo

        ''' <summary>
        ''' Each task is written as a &lt;tsk&gt; element inside &lt;Tasks&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("tsk")> _
        Public Tasks() As ShellFunctionalAreaTaskInfo

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Name As String

        ''' <summary>
        ''' An empty Description is dropped, and a missing one reads back as String.Empty.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), _
         System.ComponentModel.DefaultValueAttribute("")> _
        Public Description As String = String.Empty

    End Class

#End Region

End Namespace
