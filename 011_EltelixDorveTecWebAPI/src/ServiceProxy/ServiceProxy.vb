Option Strict On
Option Explicit On
Imports System
Imports System.Xml.Serialization
Imports System.Collections
Imports System.Diagnostics

Namespace ServiceProxy
  
'''<summary>
'''Get KPI instance tree reply
'''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiInstanceGetTreeReply
    
    ''' <summary>
    ''' The root is written as a child element named RootFolder, not as an attribute, and is left
    ''' out when it holds Nothing. A reply with no tree therefore reads back with RootFolder as
    ''' Nothing, so callers check for that before walking it. The element name comes from the field
    ''' name, so renaming the field changes the reply contract. This reply carries
    ''' KpiInstanceTreeFolder, which is a different type from the KpiTreeFolder held by
    ''' KpiGetTreeReply, so code that walks one tree does not apply to the other.
    ''' </summary>
    Public RootFolder As KpiInstanceTreeFolder
    
  End Class
  
  '''<summary>
  '''Get KPI Status Reply
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiInstanceGetStatusReply
    
    ''' <summary>
    ''' the name of the KPI instance
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public Name As String
    
    ''' <summary>
    ''' if the KPI instance has a value from a data query, this will be true of false
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public HasValue As Boolean
    
    ''' <summary>
    ''' the actual value of the KPI
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public KpiValue As Decimal
    
    ''' <summary>
    ''' the KPI value, formatted for locale
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public KpiValueFormatted As String
    
    ''' <summary>
    ''' the goal value
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public GoalValue As Decimal
    
    ''' <summary>
    ''' the goal value, formatted for locale
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public GoalValueFormatted As String
    
    ''' <summary>
    ''' the variance between actual and goal
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public Variance As Decimal
    
    ''' <summary>
    ''' the variance between actual and goal, formatted for locale
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public VarianceFormatted As String
    
    ''' <summary>
    ''' the ratio between actual value and goal value
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public ValueToGoalRatio As Decimal
    
    ''' <summary>
    ''' the ratio value, formatted for locale
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public ValueToGoalRatioFormatted As String
    
    ''' <summary>
    ''' as of date (closest to today)
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public ClosestAsOfDate As Date
    
    ''' <summary>
    ''' as of date (closes to today), formatted
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public ClosestAsOfDateFormatted As String
    
    ''' <summary>
    ''' the value of the yellow target
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public YellowTarget As Decimal
    
    ''' <summary>
    ''' the yellow target, formatted
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public YellowTargetFormatted As String
    
    ''' <summary>
    ''' the value of the green target
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public GreenTarget As Decimal
    
    ''' <summary>
    ''' the green target, formatted
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public GreenTargetFormatted As String
    
    ''' <summary>
    ''' the goal state
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public GoalState As KpiGoalState
    
    ''' <summary>
    ''' the goal aim type
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public GoalAimType As Eltelix.DorveTec.XmlTypes.Kpi.KpiGoalAimType
    
    ''' <summary>
    ''' the distance from the goal
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public DistanceFromGoal As Decimal
    
    ''' <summary>
    ''' the distance from the goal, formatted for the locale
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()>  _
    Public DistanceFromGoalFormatted As String
    
  End Class
  
  '''<summary>
  '''Get metadata for a KPI instance header
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiInstanceGetMetaDataReply
    
    ''' <summary>
    ''' The instance is written as one child element named after this field. When the field holds
    ''' Nothing the element is left out, and a reader that finds no element gets Nothing rather than
    ''' an empty instance. KpiInstanceGetStatusReply puts its values in XML attributes, but this
    ''' reply carries the instance whole as an element. Its shape is set by KpiInstance, so a change
    ''' to that type changes this reply as well.
    ''' </summary>
    Public KpiInstance As Eltelix.DorveTec.XmlTypes.Kpi.KpiInstance
    
  End Class
  
  '''<summary>
  '''Get list of KPI instances by KpiCatalogID reply
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiInstanceGetListByKpiCatalogIDReply
    
    ''' <summary>
    ''' Each row is written as an &lt;r&gt; element inside a &lt;Rows&gt; wrapper, so the item name
    ''' "r" is part of the reply contract. A client built to read "r" skips items under any other
    ''' name and ends up with no rows. A Nothing array leaves out the wrapper and reads back as
    ''' Nothing, while a zero-length array writes an empty &lt;Rows/&gt; and reads back as a
    ''' zero-length array, so callers handle both. For two rows the reply holds &lt;Rows&gt;&lt;r
    ''' ID=".." Name=".."/&gt;&lt;r ID=".."
    ''' Name=".."&gt;&lt;Description&gt;..&lt;/Description&gt;&lt;/r&gt;&lt;/Rows&gt;. ID and Name
    ''' are attributes. Description appears only when it is not the empty string: its DefaultValue
    ''' of "" suppresses it on write, and the field initializer puts "" back on read.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
    Public Rows() As KpiInstanceListOutputRow
    
  End Class
  
  '''<summary>
  '''Used as the output rows in the list return output for the proc [KpiInstanceGetListByKpiCatalogID]
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiInstanceListOutputRow
    
    ''' <summary>
    ''' description
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    Public Description As String = ""
    
    ''' <summary>
    ''' id
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
    
    ''' <summary>
    ''' name
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String
    
  End Class
  
  '''<summary>
  '''return reply for the webmethod [KpiInstanceGetIDByName] in Kip.asmx
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiInstanceGetIDByNameReply
    
    ''' <summary>
    ''' id
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
    
  End Class
  
  '''<summary>
  '''retrieves the current goal value based on dynamically defined goals
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiInstanceGetDynamicGoalValueReply
    
    ''' <summary>
    ''' the dynamic goal value
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public GoalValue As Decimal
    
  End Class
  
  '''<summary>
  '''KpiInstanceDelete Reply
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiInstanceDeleteReply
    
  End Class
  
  '''<summary>
  '''Information for dragged KPI instance nodes
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiTreeNode
    
    ''' <summary>
    ''' the description of the node
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    Public Description As String = ""
    
    ''' <summary>
    ''' the ID of the node
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
    
    ''' <summary>
    ''' the name of the node
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String
    
    ''' <summary>
    ''' the goal type of the node
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public GoalType As Eltelix.DorveTec.XmlTypes.KpiGoalType
    
  End Class
  
  '''<summary>
  '''Folder that contains a set of nodes and folders
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiTreeFolder
    
    ''' <summary>
    ''' the nodes contained in this folder
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("n")>  _
    Public Nodes() As KpiTreeNode
    
    ''' <summary>
    ''' contained sub-folders
    ''' </summary>
    Public Folders() As KpiTreeFolder
    
    ''' <summary>
    ''' the name of the folder
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String
    
  End Class
  
  '''<summary>
  '''KpiGetTree Reply
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiGetTreeReply
    
    ''' <summary>
    ''' the root folder
    ''' </summary>
    Public RootFolder As KpiTreeFolder
    
  End Class
  
  '''<summary>
  '''KpiGetMetaData reply
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiGetMetaDataReply
    
    ''' <summary>
    ''' description
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    Public Description As String = ""
    
    ''' <summary>
    ''' form definition to give to dataform engine
    ''' </summary>
    Public FormDefinition As Eltelix.DorveTec.XmlTypes.KpiFormDefinition
    
    ''' <summary>
    ''' name
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String
    
    ''' <summary>
    ''' goal type
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public GoalType As Eltelix.DorveTec.XmlTypes.KpiGoalType
    
    ''' <summary>
    ''' the type of the context record
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ContextRecordType As String = ""
    
    ''' <summary>
    ''' a parameter name that contains the context record
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ContextRecordIDParameter As String = ""
    
    ''' <summary>
    ''' the style of goal retrieval for instances
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public GoalRetrievalType As Eltelix.DorveTec.XmlTypes.KpiGoalRetrievalType
    
    ''' <summary>
    ''' the number of decimal places to display
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(0)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DecimalPlaces As Integer = 0
    
    ''' <summary>
    ''' does this KPI have a site filter feature
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(false)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public HasSiteFilter As Boolean = false
    
  End Class
  
  '''<summary>
  '''Save reply for Kpi Dashboard save
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiDashboardSaveReply
    
  End Class
  
  '''<summary>
  '''Get the KPI Dashboard meta data
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class KpiDashboardGetMetaDataReply
    
    ''' <summary>
    ''' the pages of the KPI dashboard 
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("p")>  _
    Public Pages() As Eltelix.DorveTec.XmlTypes.Kpi.KpiDashboardPage
    
  End Class
  
  ''' <summary>
  ''' reply used by the UpdateProductsList web service method
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class UpdateProductsListReply
    
  End Class
  
  ''' <summary>
  ''' reply used by UnlockModule web service method
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class UnlockModuleReply
    
  End Class
  
  ''' <summary>
  ''' Reply telling whether a product is installed
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class ProductIsReply
    
    ''' <summary>
    ''' Product installed?
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Installed As Boolean
    
  End Class
  
  ''' <summary>
  ''' Reply used by the InstalledProductCount web method
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class InstalledProductCountReply
    
    ''' <summary>
    ''' return for number of products installed
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ProductsInstalled As Integer
    
  End Class
  
  ''' <summary>
  ''' contains the mapped target ID
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class IDMapReply
    
    ''' <summary>
    ''' the target ID
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public TargetID As String
    
  End Class
  
  '''<summary>
  '''GlobalChangeSupportsWebUI reply
  '''</summary>
  <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class GlobalChangeSupportsWebUIReply
    
    ''' <summary>
    ''' is the global change enabled?
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public WebUIEnabled As Boolean
    
  End Class
  
  ''' <summary>
  ''' GlobalChangeParametersLoad reply
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class GlobalChangeParametersLoadReply
    
    ''' <summary>
    ''' Form metadata for building sets of rules/actions
    ''' </summary>
    Public FormMetadata As Eltelix.DorveTec.XmlTypes.FormMetaData
    
    ''' <summary>
    ''' The dataform items to be used to populate the form of the global change
    ''' </summary>
    Public DataformItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem 
    
    ''' <summary>
    ''' GC Display Name
    ''' </summary>
    Public DisplayName As String
    
    ''' <summary>
    ''' GC Catalog ID
    ''' </summary>
    Public CatalogID As Guid
    
    ''' <summary>
    ''' List of code tables that the user has permissions on
    ''' </summary>
    Public CodeTablePermissions() As CodeTablePerm
    
  End Class
  
  '''<summary>
  '''Code Table permissions class
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class CodeTablePerm
    
    ''' <summary>
    ''' The ID of the code table
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As Guid
    
    ''' <summary>
    ''' The Name of the code table
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CodeTableName As String
    
    ''' <summary>
    ''' Can the user add to this code table?
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AllowAdd As Boolean
    
    ''' <summary>
    ''' can the user update the code table?
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AllowUpdate As Boolean
    
    ''' <summary>
    ''' Can the user delete from this code table?
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AllowDelete As Boolean
    
  End Class
  
  ''' <summary>
  ''' Description data of a global change, without its TemplateSpec.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class GlobalChangeDescription
    
    ''' <summary>
    ''' the catalog id of the table.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As Guid
    
    ''' <summary>
    ''' The globalchange name
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String
    
    ''' <summary>
    ''' GC folder
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public GlobalChangeFolder As String
    
  End Class
  
  ''' <summary>
  ''' retrieves the description of the data
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class GlobalChangeListReply
    
    ''' <summary>
    ''' Array of Global Change List Nodes
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("GlobalChanges")>  _
    Public GlobalChanges() As GlobalChangeDescription
    
  End Class
  
  ''' <summary>
  ''' GlobalChangeInformation reply
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class GlobalChangeInformationReply
    
    ''' <summary>
    ''' The Global Change Display Name
    ''' </summary>
    Public DisplayName As String
    
    ''' <summary>
    ''' The catalog ID of the global change
    ''' </summary>
    Public CatalogID As Guid
    
    ''' <summary>
    ''' List of APIs to use to pass off to the data items
    ''' </summary>
    Public FormMetadata As Eltelix.DorveTec.XmlTypes.FormMetaData
    
    ''' <summary>
    ''' List of code tables that the user has permissions on
    ''' </summary>
    Public CodeTablePermissions() As CodeTablePerm
    
    ''' <summary>
    ''' The template spec for the global change catalog 
    ''' </summary>
    Public TemplateSpec As Eltelix.DorveTec.XmlTypes.CatalogBase 
    
  End Class
  
  ''' <summary>
  '''Save Export Definition Reply Object
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class ExportDefinitionSaveReply
    
    ''' <summary>
    ''' The ID of the Export Definition being saved
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As Guid
    
  End Class
  
  ''' <summary>
  '''This class contains the information about fields on the export output table
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class ExportDefinitionOutputMetadataField
    
    ''' <summary>
    ''' The name of the output field
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String
    
    ''' <summary>
    ''' The alias of the output field - distinguishes between fields with the same Name.
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AliasName As String = ""
    
    ''' <summary>
    ''' This indicates the order in which to sort the final output table
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ColumnOrder As Integer
    
    ''' <summary>
    ''' This is the order within the output table that the user wants to sort the table by
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public SortSequence As Integer
    
    ''' <summary>
    ''' Are the records being sorted ascending or descending
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(0)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public SortDirection As ExportDefinitionFieldSortDirection = ExportDefinitionFieldSortDirection.ASC
    
  End Class
  
  ''' <summary>
  ''' A metadata node is specified by the query view path used when the export was generated
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class ExportDefinitionOutputMetadataNode
    
    ''' <summary>
    ''' The fields that are part of this node
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Fields() As ExportDefinitionOutputMetadataField
    
    ''' <summary>
    ''' The child nodes of this node
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("n")> _
    Public Nodes() As ExportDefinitionOutputMetadataNode

    ''' <summary>
    ''' Each node is uniquely specified 
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ViewPath As String = ""
    
    ''' <summary>
    ''' The alias for the node - distinguishes it from other nodes with the same view path.
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AliasName As String = ""
    
    ''' <summary>
    ''' The index - used for distinguishing between multiple nodes with the same view path and alias name.
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(0)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Index As Integer = 0
    
  End Class
  
  ''' <summary>
  ''' This class represents the fields chosen for the export output
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class ExportDefinitionQueryViewField
    
    ''' <summary>
    ''' This class represents the IDSet information for the object
    ''' </summary>
    Public IDSetFieldInfo As AdHocQueryIDSetFieldInfo
    
    ''' <summary>
    ''' The name of the field in the output
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String
    
    ''' <summary>
    ''' The alias of the field - differentiates between two fields with the same name on a node.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AliasName As String
    
    ''' <summary>
    ''' This is the order in which the fields are output
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(0)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Sequence As Integer = 0
    
  End Class
  
  ''' <summary>
  '''This class represents information about the ID Set fields
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class AdHocQueryIDSetFieldInfo
    
    ''' <summary>
    ''' The ID of the ID set
    ''' </summary>
    Public ID As Guid
    
  End Class
  
  ''' <summary>
  ''' This class represents a sort field
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class ExportDefinitionSortField
    
    ''' <summary>
    ''' The name of the export column if this sort field contains an aggregated field.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> Public ExportColumnName As String

    ''' <summary>
    ''' The field name of the sort field
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public FieldName As String
    
    ''' <summary>
    ''' The view path of this node
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ViewPath As String
    
    ''' <summary>
    ''' Index - used to specify which node to sort on
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Index As Integer
    
    ''' <summary>
    ''' The Alias Name of this sort field node
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AliasName As String
    
    ''' <summary>
    ''' What order to sort ascending or descending
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(0)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public SortOrder As ExportSortFieldOrder = ExportSortFieldOrder.Ascending
    
  End Class
  
  ''' <summary>
  ''' Each node on the export definition contains this information
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class ExportDefinitionQueryViewNode
    
    ''' <summary>
    ''' This field contains information about the sorting fields for the node
    ''' </summary>
    Public SortField As ExportDefinitionSortField
    
    ''' <summary>
    ''' This represents all of the actual fields that are selected to be exported
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Fields() As ExportDefinitionQueryViewField
    
    ''' <summary>
    ''' These are the child nodes to this node
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("n")>  _
    Public Nodes() As ExportDefinitionQueryViewNode
 
    ''' <summary>
    ''' This is information about the query view parameters that can be saved with the export definition
    ''' </summary>
    Public QueryViewParameters As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    
    ''' <summary>
    ''' The filter fields that are stored with this node. For each node all filter fields on the node are saved
    ''' regardless of whether they are ID set fields.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public FilterFields() As AdHocQueryFilterField
    
    ''' <summary>
    ''' the name of the temp table representing the results of the query view from an Export standpoint
    ''' </summary>
    Public TempTableName As String
    
    ''' <summary>
    ''' The query view path defining this node
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ViewPath As String = ""
    
    ''' <summary>
    ''' The display path that shows the nodes that are not common to all relationship paths.
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DisplayPath As String = ""
    
    ''' <summary>
    ''' The parent path is the path of the parent node
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ParentPath As String = ""
    
    ''' <summary>
    ''' This contains the name of the object on this node
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ObjectName As String = ""
    
    ''' <summary>
    ''' This is the alias name of the node
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AliasName As String = ""
    
    ''' <summary>
    ''' This is the ID of the query view
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public QueryViewID As Guid
    
    ''' <summary>
    ''' the number of records to export and display in the output
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public NumberToExport As Integer
    
    ''' <summary>
    ''' Contains the cardinality of the relationship
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Cardinality As Eltelix.DorveTec.XmlTypes.QueryViewRelationshipCardinalityType = New Eltelix.DorveTec.XmlTypes.QueryViewRelationshipCardinalityType
    
    ''' <summary>
    ''' The column header alias name 
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ColumnHeaderAlias As String = ""
    
  End Class
  
  ''' <summary>
  ''' Class for holding a filter field on a node, which is saved with the export definition
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
   System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryGroupFilterField))>  _
  Public Class AdHocQueryFilterField
    
    ''' <summary>
    ''' This field is written as a child element named IDSetFieldInfo and is left out when it holds
    ''' Nothing, so a reader gets Nothing unless the sender filled it in. This class keeps no link
    ''' between this field and IsIDSetField, so senders set both. Every field of this class,
    ''' starting here, is also written for AdHocQueryGroupFilterField, which adds only
    ''' AggregateType. The XmlInclude on the class lets a group filter field sit in an array
    ''' declared as AdHocQueryFilterField, such as FilterFields on ExportDefinitionQueryViewNode. It
    ''' is written with an xsi:type of AdHocQueryGroupFilterField and read back as that subclass.
    ''' Without the XmlInclude, serializing such an array throws for the unexpected type.
    ''' </summary>
    Public IDSetFieldInfo As AdHocQueryIDSetFieldInfo
    
    ''' <summary>
    ''' Any Date Filters
    ''' </summary>
    Public DateFilterTypes() As QueryDateFilterType
    
    ''' <summary>
    ''' Any Fuzzy Date Filters
    ''' </summary>
    Public FuzzyDateFilterTypes() As QueryFuzzyDateFilterType
    
    ''' <summary>
    ''' Any Month/Day filters
    ''' </summary>
    Public MonthDayFilterTypes() As QueryMonthDayFilterType
    
    ''' <summary>
    ''' This is the list of values that the field is valid between
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("v")>  _
    Public Values() As String
    
    ''' <summary>
    ''' The list of translated values - which are the values shown to the user.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("v")>  _
    Public TranslatedValues() As String
    
    ''' <summary>
    ''' the data type of this field
    ''' </summary>
    Public DataType As Eltelix.DorveTec.XmlTypes.FormFieldDataType
    
    ''' <summary>
    ''' the name of the object for this field
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ObjectName As String = ""
    
    ''' <summary>
    ''' the column name for the field being filtered on
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ColumnName As String = ""
    
    ''' <summary>
    ''' The path of the parent node
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ParentPath As String = ""
    
    ''' <summary>
    ''' The path that shows only the nodes that are different in the relationship path.
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute("")>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DisplayPath As String = ""
    
    ''' <summary>
    ''' is this field an ID Set
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(false)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public IsIDSetField As Boolean = false
    
    ''' <summary>
    ''' this contains the operator selected in the filter
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(0)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public FilterOperator As QueryOperatorType = QueryOperatorType.IsEqualTo
    
    ''' <summary>
    ''' This contains the operator that is applied to the values in a comparison.
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(0)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CompareType As CompareType = Eltelix.DorveTec.WebAPI.ServiceProxy.CompareType.None
    
    ''' <summary>
    ''' this sets whether the filter field starts with a parenthesis
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(false)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public UseLeftParenthesis As Boolean = false
    
    ''' <summary>
    ''' this sets whether the filter field ends with a parenthesis
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(false)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public UseRightParenthesis As Boolean = false
    
    ''' <summary>
    ''' How many left parentheses does it begin with
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(0)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public LeftParenthesisCount As Integer = 0
    
    ''' <summary>
    ''' How many right parentheses does it end with
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(0)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public RightParenthesisCount As Integer = 0
    
    ''' <summary>
    ''' Should blanks be included as a 'Is Not Equal To'
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(true)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public IncludeBlanks As Boolean = true

    ''' <summary>
    ''' This field is used to specify that the value is an output field
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(false)>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public ValueIsOutputField As Boolean = false
    
    ''' <summary>
    ''' Specifies the filter field should return records meeting ALL criteria
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(false)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public MeetsAllCriteria As Boolean = false
    
    ''' <summary>
    ''' Specifies the filter field should return records meeting NO CRITERIA
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(false)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public MeetsNoneOfTheCriteria As Boolean = false
    
    ''' <summary>
    ''' Specifies the filter field should return records meeting NO CRITERIA of data that are NOT EQUAL TO
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(false)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public MeetsNoneOfTheCriteriaNotEqualTo As Boolean = false
    
    ''' <summary>
    ''' In order to save memory and processing time, sometimes the current node should not be included for a filter field
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(false)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public IncludeCurrentNode As Boolean = false
    
  End Class
  
  ''' <summary>
  ''' Class for holding a grouped filter field on a node, which contains additional information
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class AdHocQueryGroupFilterField
    Inherits AdHocQueryFilterField
    
    ''' <summary>
    ''' This field contains which type of aggregation occurs.
    ''' </summary>
    <Global.System.ComponentModel.DefaultValueAttribute(0)>  _
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AggregateType As AggregateType = Eltelix.DorveTec.WebAPI.ServiceProxy.AggregateType.None
    
  End Class
  
  ''' <summary>
  '''This class represent the Export Definition
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class ExportDefinitionLoadReply
    
    ''' <summary>
    ''' Export Definition
    ''' </summary>
    Public ExportDefinition As ExportDefinition
    
    ''' <summary>
    ''' nodes on the definition
    ''' </summary>
    Public QueryNodesUsed() As QueryViewTreeNode
    
    ''' <summary>
    ''' This informs the web app whether there is a dataform definition to load with this export definition.
    ''' </summary>
    Public HasViewDataform As Boolean
    
  End Class
  
  ''' <summary>
  ''' Represents the reply to GetIDByName
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class ExportDefinitionGetIDByNameReply
    
    ''' <summary>
    ''' the ID for the name
    ''' </summary>
    Public ID As Guid
    
  End Class
  
  ''' <summary>
  ''' The return value of the SendGeneralPurposeEmail web method. All values should be returned as soon as available,
  ''' but may return Nothing if that method was unable to retrieve a value in a timely manner.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
  Public Class SendGeneralPurposeEmailReply
    
    ''' <summary>
    ''' the id of the queued email task in the email queue (empty for multiple)
    ''' </summary>
    Public EmailQueueID As Guid
    
    ''' <summary>
    ''' is email in the processing queue
    ''' </summary>
    Public IsInProcessingQueue As Boolean
    
    ''' <summary>
    ''' Email Status ID
    ''' </summary>
    Public EmailStatusID As Guid
    
  End Class
  
End Namespace
