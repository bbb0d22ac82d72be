Imports System.Xml.Serialization
Imports System.ComponentModel

#Region "UIWidgetDataListShowPageActionDescriptor"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListShowPageActionDescriptor

    '''<remarks/>
    Public ActionContext As UIWidgetDataListActionContext

    '''<remarks/>
    Public ActionParameters As UIWidgetDataListShowPageActionParameters

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PageID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public TabID As System.Guid

End Class
#End Region 'UIWidgetDataListShowPageActionDescriptor

#Region "UIWidgetDataListShowPageActionParameters"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListShowPageActionParameters

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ActionParameter")> _
    Public ActionParameter() As UIWidgetDataListShowPageActionParameter

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PageSectionID As System.Guid

End Class
#End Region 'UIWidgetDataListShowPageActionParameters


#Region "UIWidgetDataListFilterFieldActionContext"
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListFilterFieldActionContext

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Value As String

End Class
#End Region 'UIWidgetDataListFilterFieldActionContext

#Region "UIWidgetDataListFieldActionContext"
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListFieldActionContext

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Value As String

End Class
#End Region 'UIWidgetDataListFieldActionContext

#Region "UIWidgetDataListFilterOptions"
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListFilterOptions


    '''<remarks/>
    Public ReloadTriggers As UIWidgetDataListFilterReloadTriggers

    '''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("LinkAction", IsNullable:=False)> _
	Public LinkActions As UIWidgetDataFormLinkAction()

End Class


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListFilterReloadTriggers

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("TriggerAction", IsNullable:=False)> _
    Public TriggerActions() As UIWidgetAction

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("TriggerField", IsNullable:=False)> _
    Public TriggerFields() As UIWidgetField

End Class

#End Region 'UIWidgetDataListFilterOptions

#Region "UIWidgetDataListLinkActionParameterDataListField"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListLinkActionParameterDataListField

	''' <remarks/>
	<System.Xml.Serialization.XmlTextAttribute()> _
	Public Value As String
End Class
#End Region 'UIWidgetDataListLinkActionParameterDataListField

#Region "UIWidgetDataListLinkActionParameterFormField"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListLinkActionParameterFormField

	''' <remarks/>
	<System.Xml.Serialization.XmlTextAttribute()> _
	Public Value As String
End Class
#End Region 'UIWidgetDataListLinkActionParameterFormField

#Region "UIWidgetDataListListRenderStyle"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListListRenderStyle

	''' <remarks/>
	Public DetailViewForm As UIWidgetDetailViewForm

	''' <remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("LinkAction", IsNullable:=False)> _
	Public LinkActions As UIWidgetDataListActionType()

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(DataType:="positiveInteger"), _
	System.ComponentModel.DefaultValueAttribute("7")> _
	Public ItemsPerPage As String = "7"

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	System.ComponentModel.DefaultValueAttribute(False)> _
	Public EnableHeaders As Boolean = False

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	System.ComponentModel.DefaultValueAttribute(False)> _
	Public EnableSelection As Boolean = False
End Class
#End Region 'UIWidgetDataListListRenderStyle

#Region "UIWidgetGalleryOptions"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetGalleryOptions

	''' <remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("Category", IsNullable:=False)> _
	Public Categories() As UIWidgetGalleryCategory

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public ThumbnailImageKey As String

End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetGalleryCategory

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Name As String

End Class
#End Region 'UIWidgetGalleryOptions

#Region "UIWidgetDetailViewForm"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDetailViewForm

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ViewDataFormID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     DefaultValue("ID")> _
    Public RecordIDField As String = "ID"

End Class
#End Region

#Region "UIWidgetToolTipDataListContext"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetToolTipDataListContext
End Class
#End Region

#Region "UIWidgetDataListChartSeriesDataFormToolTip"

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListChartSeriesDataFormToolTip

	''' <remarks/>
	Public Context As UIWidgetDataListActionContext

	''' <remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("FieldMapping", IsNullable:=False)> _
	Public DefaultValueFieldMappings() As UIWidgetDataListFormToolTipFieldMapping

	''' <remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("LinkAction", IsNullable:=False)> _
	Public LinkActions() As UIWidgetDataFormLinkAction

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public DataFormInstanceID As Guid

End Class
#End Region

#Region "UIWidgetToolTipStaticValue"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetToolTipStaticValue

	''' <remarks/>
	<System.Xml.Serialization.XmlTextAttribute()> _
	Public Value As String

End Class
#End Region

#Region "UIWidgetToolTipFieldMappingField"

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class UIWidgetToolTipFieldMappingField

	''' <remarks/>
	<System.Xml.Serialization.XmlTextAttribute()> _
	Public Value As String

End Class
#End Region

#Region "UIWidgetDataListChartSeriesValueToolTip"
''' <remarks/>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class UIWidgetDataListChartSeriesValueToolTip
End Class
#End Region

#Region "UIWidgetDataListChartCategoryActionType"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListChartCategoryActionType

	''' <remarks/>
	<System.Xml.Serialization.XmlElementAttribute("ShowPage")> _
	Public Item As UIWidgetDataListChartCategoryShowPageActionDescriptor

End Class
#End Region

#Region "UIWidgetDataListChartCategoryShowPageActionDescriptor"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListChartCategoryShowPageActionDescriptor

	''' <remarks/>
	Public ActionContext As UIWidgetDataListActionContext

	''' <remarks/>
	Public ActionParameters As UIWidgetDataListChartCategoryShowPageActionParameters

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public PageID As System.Guid

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public TabID As System.Guid

End Class
#End Region

#Region "UIWidgetDataListChartCategoryShowPageActionParameters"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListChartCategoryShowPageActionParameters

	''' <remarks/>
	<System.Xml.Serialization.XmlElementAttribute("ActionParameter")> _
	Public ActionParameter() As UIWidgetDataListChartCategoryShowPageActionParameter

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public PageSectionID As System.Guid

End Class
#End Region

#Region "WebRole"

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
 Public Class WebRole

	''' <remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
	Public WebTaskGroupAssignments() As WebTaskGroupAssignment

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Name As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public ID As System.Guid

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public RoleIconID As System.Guid

	''' <summary>
	''' XmlSerializer pairs a public Boolean named RoleIconIDSpecified with RoleIconID. When
	''' writing, it emits the RoleIconID attribute only if this flag is True. When reading, it sets
	''' the flag to True if the attribute is present. Guid is a value type, so without this flag the
	''' attribute would be written on every role. XmlIgnore keeps the flag itself out of the XML.
	''' The flag defaults to False, so code that assigns RoleIconID must also set this to True, or
	''' the icon is silently dropped on serialization.
	''' </summary>
	<XmlIgnore()> _
	Public RoleIconIDSpecified As Boolean

End Class
#End Region


#Region "WebTaskGroupAssignment"

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebTaskGroupAssignment

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public TaskGroupID As System.Guid

End Class
#End Region

#Region "WebFolder"

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebFolder

	''' <remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("Folder", IsNullable:=False)> _
	Public Folders() As WebFolder

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Name As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public ID As System.Guid

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute(WebFolderType.Pages)> _
	Public FolderType As WebFolderType = WebFolderType.Pages

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute(0)> _
	Public PrimaryKey As Integer = 0

End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebFolderAssignment

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public FolderID As System.Guid

End Class
#End Region

#Region "WebSecurityExceptions"


''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebSecurityExceptions

	''' <remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("ObjectRight", IsNullable:=False)> _
	Public Everyone() As WebObjectRight

	''' <remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("Role", IsNullable:=False)> _
	Public Roles() As WebRoleObjectRightsException

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebRoleObjectRightsException

	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("ObjectRight")> _
	Public ObjectRight() As WebObjectRight

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public RoleID As System.Guid

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebObjectRight

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public TaskID As Integer

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Value As Boolean

End Class
#End Region


#Region "WebStyleSheet"

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebStyleSheet

	''' <remarks/>
	Public Custom As String

	''' <remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
	Public WebStyleRules() As WebStyleRule

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public ID As System.Guid

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Name As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute("")> _
	Public Description As String = ""

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute("")> _
	Public FileName As String = ""

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute(False)> _
	Public Deprecated As Boolean = False

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute(True)> _
	Public SkipOnUpdates As Boolean = True

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute(0)> _
	Public PrimaryKey As Integer = 0

End Class
#End Region


#Region "WebStyleRule"

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
 Public Class WebStyleRule

	''' <remarks/>
	Public CSS As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Selector As String

End Class
#End Region


#Region "WebLayout"

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebLayout

	''' <remarks/>
	Public Content As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Name As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public ID As System.Guid

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute("")> _
	Public Description As String = ""

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	System.ComponentModel.DefaultValueAttribute(0)> _
	Public PrimaryKey As Integer = 0

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public WebStyleSheetID As System.Guid

End Class
#End Region


#Region "WebDeliveryChannel"

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebDeliveryChannel

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public ID As System.Guid

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Name As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public LargeIcon As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public SmallIcon As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public IsDefault As Boolean

End Class
#End Region

#Region "WebImage"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebImage

	''' <remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("FolderAssignment", IsNullable:=False)> _
	Public Categories() As WebFolderAssignment

	''' <remarks/>
	Public SecurityExceptions As WebSecurityExceptions

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Name As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public FileName As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public MimeType As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public ID As System.Guid

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 DefaultValue(0)> _
	Public PrimaryKey As Integer = 0

End Class
#End Region


#Region "WebForm"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebForm

	''' <remarks/>
	Public Layout As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Name As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public ID As System.Guid

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	DefaultValue(False)> _
	Public IsDefault As Boolean = False

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public FormTypeID As System.Guid

End Class
#End Region

#Region "WebEmailTemplate"

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebEmailTemplate

	''' <remarks/>
	Public Content As String

	''' <remarks/>
	Public SecurityExceptions As WebSecurityExceptions

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Name As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute("")> _
	Public Description As String = ""

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public ID As System.Guid

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	System.ComponentModel.DefaultValueAttribute("")> _
	Public Subject As String = ""

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	System.ComponentModel.DefaultValueAttribute(0)> _
	Public DataSourceID As Integer = 0

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Package As System.Guid

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	System.ComponentModel.DefaultValueAttribute(0)> _
	Public EmailType As Integer = 0

End Class
#End Region

#Region "RelationshipMapDataListActionType"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_relationshipmap")> _
Public Class RelationshipMapDataListActionType

	''' <remarks/>
	<System.Xml.Serialization.XmlElementAttribute("ShowPage")> _
	Public Item As RelationshipMapDataListShowPageActionDescriptor

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Name As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Caption As String

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public VisibleFieldID As String

End Class
#End Region

#Region "RelationshipMapDataListActionContext"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_relationshipmap")> _
Public Class RelationshipMapDataListActionContext

	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("DataListField")> _
	Public Item As RelationshipMapDataListFieldActionContext

End Class
#End Region

#Region "RelationshipMapDataListFieldActionContext"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_relationshipmap")> _
Public Class RelationshipMapDataListFieldActionContext

	'''<remarks/>
	<System.Xml.Serialization.XmlTextAttribute()> _
	Public Value As String

End Class
#End Region

#Region "RelationshipMapDataListShowPageActionDescriptor"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_relationshipmap")> _
Public Class RelationshipMapDataListShowPageActionDescriptor

	'''<remarks/>
	Public ActionContext As RelationshipMapDataListActionContext

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public PageID As System.Guid

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public TabID As System.Guid
End Class
#End Region

#Region "RelationshipMapDataListDataSource"
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_relationshipmap")> _
Public Class RelationshipMapDataListDataSource

	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=False)> _
	Public NodeActions() As RelationshipMapDataListActionType

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public ID As System.Guid

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	  System.ComponentModel.DefaultValueAttribute("ID")> _
	Public IDFieldID As String = "ID"

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	  System.ComponentModel.DefaultValueAttribute("ID")> _
	Public NodeIDFieldID As String = "ID"

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	  System.ComponentModel.DefaultValueAttribute("TITLE")> _
	Public TitleFieldID As String = "TITLE"

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	  System.ComponentModel.DefaultValueAttribute("DESCRIPTION")> _
	Public DescriptionFieldID As String = "DESCRIPTION"

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	  System.ComponentModel.DefaultValueAttribute("IMAGEKEY")> _
	Public ImageKeyFieldID As String = "IMAGEKEY"

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	  System.ComponentModel.DefaultValueAttribute("STRENGTH")> _
	Public StrengthFieldID As String = "STRENGTH"

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	  System.ComponentModel.DefaultValueAttribute("ISROOT")> _
	Public IsRootFieldID As String = "ISROOT"

End Class
#End Region
