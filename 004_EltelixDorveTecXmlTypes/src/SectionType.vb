' Describes one page section for XML serialization, where Item holds the section content chosen by
' its element name, alongside SectionContext, Actions and DependentSections. ItemType maps Item's
' runtime type onto PageSectionItemType and throws for anything unmapped. RequiresHeader and
' IsScrollable both call ItemType, so they throw in the same cases. SectionContextType,
' DefaultHeight and GetActionByID read the same deserialized fields, and ToXml hands the whole
' object to Common.ObjectToXML.
Imports System.Xml.Serialization
Imports System.ComponentModel

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Public Class SectionType

	''' <summary>
	''' Heights returned by DefaultHeight: 200 when Item is a report section, 150 for every other
	''' section.
	''' </summary>
	Const SECTION_DEFAULTHEIGHT As Integer = 150
	Const REPORTSECTION_DEFAULTHEIGHT As Integer = 200

	''' <remarks/>
	<XmlElement("Calendar", GetType(CalendarSection))> _
	<XmlElement("ListBuilder", GetType(ListBuilderSection))> _
	<XmlElement("CustomComponent", GetType(CustomComponentSectionType))> _
	<XmlElement("UIWidget", GetType(UIWidgetSection))> _
	<XmlElement("Report", GetType(ReportSectionType))> _
	<XmlElement("RelationshipMap", GetType(RelationshipMapSection))> _
	<XmlElement("WebPage", GetType(WebPageSection))> _
	<XmlElement("DataList", GetType(DataListSectionType))> _
	<XmlElement("DataForm", GetType(DataFormSectionType))> _
	<XmlElement("Dashboard", GetType(DashboardSection))> _
	<XmlElement("CustomUIModel", GetType(CustomUIModelSection))> _
	Public Item As Object

	''' <remarks/>
	Public SectionContext As SectionContext

	''' <remarks/>
	<XmlArrayItem("Action", IsNullable:=False)> _
	Public Actions() As PageActionType

	''' <remarks/>
	<XmlArrayItem("DependentSection", IsNullable:=False)> _
	Public DependentSections() As DependentSectionType

	Public HelpKey As String

	''' <remarks/>
	<XmlAttribute()> _
	Public ID As System.Guid

	''' <remarks/>
	<XmlAttribute()> _
	Public Caption As String

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute("True")> _
	Public Visible As String = "True"

	<XmlAttribute, _
	DefaultValue("False")>
	Public HideCaption As String = "False"

	<XmlAttribute, _
	DefaultValue("")>
	Public CaptionResourceKey As String = ""

	''' <remarks/>
	<DefaultValue(SectionDisplayStyle.Block), _
	XmlAttribute()> _
	Public DisplayStyle As SectionDisplayStyle = SectionDisplayStyle.Block

	<XmlAttribute(), _
	System.ComponentModel.DefaultValue(False)> _
	Public Collapsible As Boolean = False

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValue(False)> _
	Public Collapsed As Boolean = False

	''' <summary>
	''' PageSectionItemType has one member per Item element choice, eleven in all; ItemType must
	''' keep the two in step.
	''' </summary>
	<XmlType([Namespace]:="bb_dorvetec_commontypes")> _
	Public Enum PageSectionItemType
		DataForm
		DataList
		CustomComponent
		Report
		Dashboard
		Calendar
		RelationshipMap
		UIWidget
		WebPage
		CustomUIModel
		ListBuilder
	End Enum

	''' <summary>
	''' First match wins; a Nothing Item or an unmapped type reaches the throw below, with TypeName
	''' reporting "Nothing" for a missing Item.
	''' </summary>
	Public ReadOnly Property ItemType() As PageSectionItemType
		Get
			If TypeOf Item Is DataFormSectionType Then
				Return PageSectionItemType.DataForm
			End If
			If TypeOf Item Is DataListSectionType Then
				Return PageSectionItemType.DataList
			End If
			If TypeOf Item Is CustomComponentSectionType Then
				Return PageSectionItemType.CustomComponent
			End If
			If TypeOf Item Is ReportSectionType Then
				Return PageSectionItemType.Report
			End If
			If TypeOf Item Is DashboardSection Then
				Return PageSectionItemType.Dashboard
			End If
			If TypeOf Item Is CalendarSection Then
				Return PageSectionItemType.Calendar
			End If
			If TypeOf Item Is RelationshipMapSection Then
				Return PageSectionItemType.RelationshipMap
			End If
			If TypeOf Item Is UIWidgetSection Then
				Return PageSectionItemType.UIWidget
			End If
			If TypeOf Item Is WebPageSection Then
				Return PageSectionItemType.WebPage
			End If
			If TypeOf Item Is CustomUIModelSection Then
				Return PageSectionItemType.CustomUIModel
			End If
			If TypeOf Item Is ListBuilderSection Then
				Return PageSectionItemType.ListBuilder
			End If

			Throw New Exception("Section type '" & TypeName(Item) & "' has not been implemented")
		End Get
	End Property

	<XmlType([Namespace]:="bb_dorvetec_commontypes")> _
	Public Enum PageSectionContextType
		PageContext
		PageExpressionField
		Expression
	End Enum

	''' <summary>
	''' A missing SectionContext, or one whose Item is none of the three known context types, falls
	''' back to PageContext, so this getter does not throw.
	''' </summary>
	Public ReadOnly Property SectionContextType() As PageSectionContextType
		Get
			If SectionContext Is Nothing Then
				Return PageSectionContextType.PageContext
			End If
			If TypeOf SectionContext.Item Is PageContext Then
				Return PageSectionContextType.PageContext
			End If
			If TypeOf SectionContext.Item Is PageExpressionFieldContext Then
				Return PageSectionContextType.PageExpressionField
			End If
			If TypeOf SectionContext.Item Is ExpressionContext Then
				Return PageSectionContextType.Expression
			End If
			Return PageSectionContextType.PageContext
		End Get
	End Property

	Public ReadOnly Property DefaultHeight() As Integer
		Get
               If TypeOf Item Is ReportSectionType Then
                   Return REPORTSECTION_DEFAULTHEIGHT
               Else
                   Return SECTION_DEFAULTHEIGHT
               End If
           End Get
       End Property

	Public ReadOnly Property RequiresHeader() As Boolean
		Get
			' Data list sections always need a header, and this check comes before HideCaption, so
			' hiding the caption has no effect on them.
			If Me.ItemType = PageSectionItemType.DataList Then Return True
			Dim isCaptionHidden As Boolean
			Boolean.TryParse(Me.HideCaption, isCaptionHidden)
			' With the caption hidden, the header stays only if some action has an empty or
			' Nothing LinkFieldID; for example, actions with LinkFieldIDs "A" and "" keep it,
			' while all-linked actions or no actions drop it.
			If isCaptionHidden Then
				If Me.Actions IsNot Nothing AndAlso Me.Actions.Length > 0 Then
					Dim action As PageActionType
					For Each action In Me.Actions
						If Len(action.LinkFieldID) = 0 Then Return True
					Next
				End If
				Return False
			End If
			Return True
		End Get
	End Property

	''' <summary>
	''' Only data lists, data forms, custom components and dashboards decide for themselves; every
	''' other section type scrolls.
	''' </summary>
	Public ReadOnly Property IsScrollable() As Boolean
		Get
			Select Case Me.ItemType
				Case PageSectionItemType.DataList
					Dim dataListType As DataListSectionType = DirectCast(Me.Item, DataListSectionType)
					' Repeater views never scroll; standard grids scroll unless their render style
					' sets AutoSize, and a standard grid with no RenderStyle also scrolls, as does
					' any other render type.
					Select Case dataListType.RenderType()
						Case DataListSectionType.DataListRenderType.RepeaterView
							Return False
						Case DataListSectionType.DataListRenderType.StandardGridView
							If dataListType.RenderStyle IsNot Nothing Then
								Return Not (DirectCast(dataListType.RenderStyle.Item, StandardViewDataListRenderStyle)).AutoSize
							End If
							Return True
						Case Else
							Return True
					End Select
				Case PageSectionItemType.DataForm
                       ' Data form, custom component and dashboard sections take the answer from
                       ' the IsScrollable of their own Item object.
                       Dim formSection As DataFormSectionType = DirectCast(Me.Item, DataFormSectionType)
				    Return formSection.IsScrollable
                   Case PageSectionItemType.CustomComponent
                       Dim componentSection As CustomComponentSectionType = DirectCast(Me.Item, CustomComponentSectionType)
                       Return componentSection.IsScrollable
                   Case PageSectionItemType.Dashboard
                       Dim dashboard As DashboardSection = DirectCast(Me.Item, DashboardSection)
                       Return dashboard.IsScrollable
               End Select
               Return True
           End Get
       End Property

       ''' <summary>
       ''' Same lookup as PageActionGroup.GetActionByID: the first action with a matching ID, or
       ''' Nothing when Actions is Nothing or has no match.
       ''' </summary>
       Public Function GetActionByID(ByVal actionID As Guid) As PageActionType
           If Me.Actions IsNot Nothing Then
               Dim pageAction As PageActionType
               For Each pageAction In Me.Actions
                   If pageAction.ID = actionID Then
                       Return pageAction
                   End If
               Next
           End If
           Return Nothing
       End Function

       ''' <summary>
       ''' Serializes this whole section, including Item and its actions, through Common.ObjectToXML
       ''' and returns the resulting string.
       ''' </summary>
       Public Function ToXml() As String
           Return Common.ObjectToXML(Me)
       End Function

   End Class
