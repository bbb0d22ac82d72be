' Models one page action for XML serialization, where Item holds a single descriptor chosen by its
' child element name, such as ShowPage, ShowDataForm or StartBusinessProcess. The Item-based
' properties dispatch on the runtime type of Item. ActionItemType names the kind, and
' ActionContext, PostActionEvent and FormDefaultValues pull the matching member from the
' descriptors that carry one, giving Nothing otherwise. PostActionEventType builds on
' PostActionEvent, and Validate checks one rule for ShowPage actions. Flags such as Visible,
' Enabled and DefaultAction are stored as strings, with DefaultValue attributes so unchanged
' values are not written.
Imports System.Xml.Serialization

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Public Class PageActionType

	''' <remarks/>
	<XmlElement("InvokeSectionModelAction", GetType(InvokeSectionModelActionDescriptor), [Namespace]:="bb_dorvetec_commontypes")> _
	<XmlElement("ActionGroup", GetType(ActionGroup))> _
	<XmlElement("StartBusinessProcess", GetType(StartBusinessProcessAction), [Namespace]:="bb_dorvetec_commontypes")> _
	<XmlElement("ShowReport", GetType(ShowReportActionDescriptor), [Namespace]:="bb_dorvetec_commontypes")> _
	<XmlElement("ShowPage", GetType(ShowPageActionDescriptor), [Namespace]:="bb_dorvetec_commontypes")> _
	<XmlElement("ShowDataForm", GetType(ShowDataFormActionDescriptor), [Namespace]:="bb_dorvetec_commontypes")> _
	<XmlElement("ShowAddDataForm", GetType(ShowAddDataFormActionDescriptor), [Namespace]:="bb_dorvetec_commontypes")> _
	<XmlElement("ExecuteRecordOperation", GetType(ExecuteRecordOperationActionDescriptor), [Namespace]:="bb_dorvetec_commontypes")> _
	<XmlElement("ExecuteCustomSectionMethod", GetType(ExecuteCustomSectionMethodDescriptor), [Namespace]:="bb_dorvetec_commontypes")> _
	<XmlElement("ExecuteCLRAction", GetType(ExecuteCLRActionDescriptor), [Namespace]:="bb_dorvetec_commontypes")> _
	<XmlElement("BrowseQueryResults", GetType(BrowseQueryResultsDescriptor), [Namespace]:="bb_dorvetec_commontypes")> _
	Public Item As Object

	''' <remarks/>
	Public HelpKey As String

	''' <remarks/>
	<XmlAttribute()> _
	Public ID As System.Guid

	''' <remarks/>
	<XmlAttribute()> _
	Public Caption As String

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute(True)> _
	Public ShowCaptionOnToolbar As Boolean = True

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute("")> _
	Public ImageKey As String = ""

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute("")> _
	Public ToolTipText As String = ""

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute("False")> _
	Public DefaultAction As String = "False"

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute("True")> _
	Public Visible As String = "True"

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute("True")> _
	Public Enabled As String = "True"

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute("False")> _
	Public AppendSeparator As String = "False"

	''' <remarks/>
	<XmlAttribute()> _
	Public LinkFieldID As String

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute("")> _
	Public CaptionResourceKey As String = ""

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute("")> _
	Public ToolTipResourceKey As String = ""

	''' <remarks/>
	Public ReadOnly Property RenderStyle() As ActionRenderStyleType
		Get
			Dim includeImage As Boolean
			Dim includeText As Boolean = True
			' includeText is cleared only when ImageKey equals NO_IMAGE ignoring case; an empty or
			' Nothing ImageKey leaves it True, and includeImage then follows from Caption alone.
			If Len(ImageKey) > 0 AndAlso ImageKey.ToUpper() = "NO_IMAGE" Then
				includeText = False
			End If
			includeImage = Not String.IsNullOrEmpty(Caption)
			' Worked cases: ImageKey "" with Caption "Save" gives ImageAndText, ImageKey
			' "no_image" with Caption "Save" gives Text, and an empty Caption with an ordinary
			' ImageKey gives Image.
			If includeText Then
				If includeImage Then
					Return ActionRenderStyleType.ImageAndText
				End If
			End If
			If includeImage And Not includeText Then
				Return ActionRenderStyleType.Text
			End If
			If includeText And Not includeImage Then
				Return ActionRenderStyleType.Image
			End If
			' Reached only when both flags are False, that is, an empty Caption together with a
			' NO_IMAGE key.
			Return ActionRenderStyleType.Text
		End Get
	End Property

	''' <summary>
	''' The action item type.
	''' </summary>
	Public ReadOnly Property ActionItemType() As ActionItemType
		Get
			' Checks run in a fixed order and the first type match wins; a descriptor type added
			' to Item's XmlElement list needs its own check here, or this getter throws for it.
			If TypeOf Item Is ShowPageActionDescriptor Then
				Return ActionItemType.ShowPage
			End If
			If TypeOf Item Is ShowAddDataFormActionDescriptor Then
				Return ActionItemType.ShowAddDataForm
			End If
			If TypeOf Item Is ShowDataFormActionDescriptor Then
				Return ActionItemType.ShowDataForm
			End If
			If TypeOf Item Is ShowReportActionDescriptor Then
				Return ActionItemType.ShowReport
			End If
			If TypeOf Item Is ExecuteRecordOperationActionDescriptor Then
				Return ActionItemType.ExecuteRecordOperation
			End If
			If TypeOf Item Is StartBusinessProcessAction Then
				Return ActionItemType.StartBusinessProcess
			End If
			If TypeOf Item Is ExecuteCLRActionDescriptor Then
				Return ActionItemType.ExecuteCLRAction
			End If
			If TypeOf Item Is ActionGroup Then
				Return ActionItemType.ActionGroup
			End If
			If TypeOf Item Is BrowseQueryResultsDescriptor Then
				Return ActionItemType.BrowseQueryResults
			End If
			' RunBusinessProcessDescriptor is not among Item's XmlElement choices, so this branch
			' only applies when Item is assigned in code.
			If TypeOf Item Is RunBusinessProcessDescriptor Then
				Return ActionItemType.RunBusinessProcess
			End If
			If TypeOf Item Is ExecuteCustomSectionMethodDescriptor Then
				Return ActionItemType.ExecuteCustomSectionMethod
			End If
			If TypeOf Item Is InvokeSectionModelActionDescriptor Then
				Return ActionItemType.InvokeSectionModelAction
			End If

			' Also reached when Item is Nothing, in which case TypeName puts "Nothing" in the
			' message.
			Throw New Exception("Action type '" & TypeName(Item) & "' has not been implemented")
		End Get
	End Property

	''' <summary>
	''' Seven descriptor kinds expose an ActionContext; ShowReport, ActionGroup, BrowseQueryResults,
	''' InvokeSectionModelAction and any other Item give Nothing, so callers must handle a Nothing
	''' result.
	''' </summary>
	Public ReadOnly Property ActionContext() As ActionContext
		Get
			If TypeOf Item Is ShowPageActionDescriptor Then
				Return DirectCast(Item, ShowPageActionDescriptor).ActionContext
			End If
			If TypeOf Item Is ShowAddDataFormActionDescriptor Then
				Return DirectCast(Item, ShowAddDataFormActionDescriptor).ActionContext
			End If
			If TypeOf Item Is ShowDataFormActionDescriptor Then
				Return DirectCast(Item, ShowDataFormActionDescriptor).ActionContext
			End If
			If TypeOf Item Is ExecuteRecordOperationActionDescriptor Then
				Return DirectCast(Item, ExecuteRecordOperationActionDescriptor).ActionContext
			End If
			If TypeOf Item Is StartBusinessProcessAction Then
				Return DirectCast(Item, StartBusinessProcessAction).ActionContext
			End If
			If TypeOf Item Is ExecuteCLRActionDescriptor Then
				Return DirectCast(Item, ExecuteCLRActionDescriptor).ActionContext
			End If
			If TypeOf Item Is ExecuteCustomSectionMethodDescriptor Then
				Return DirectCast(Item, ExecuteCustomSectionMethodDescriptor).ActionContext
			End If
			Return Nothing
		End Get
	End Property

	''' <summary>
	''' The post action event.
	''' </summary>
	Public ReadOnly Property PostActionEvent() As PostActionEvent
		Get
			' Five descriptor kinds carry a post-action event; ShowPage and all the others return
			' Nothing.
			If TypeOf Item Is ShowAddDataFormActionDescriptor Then
				Return DirectCast(Item, ShowAddDataFormActionDescriptor).PostActionEvent
			End If
			If TypeOf Item Is ShowDataFormActionDescriptor Then
				Return DirectCast(Item, ShowDataFormActionDescriptor).PostActionEvent
			End If
			If TypeOf Item Is ExecuteRecordOperationActionDescriptor Then
				Return DirectCast(Item, ExecuteRecordOperationActionDescriptor).PostActionEvent
			End If
			If TypeOf Item Is StartBusinessProcessAction Then
				Return DirectCast(Item, StartBusinessProcessAction).PostActionEvent
			End If
			If TypeOf Item Is ExecuteCLRActionDescriptor Then
				Return DirectCast(Item, ExecuteCLRActionDescriptor).PostActionEvent
			End If
			Return Nothing
		End Get
	End Property

	Public ReadOnly Property PostActionEventType() As PostActionEvent.PostActionEventType
		Get
			' Reads PostActionEvent once and maps a Nothing result to None, so callers get an enum
			' value whatever the Item kind.
			Dim postActionEvt As PostActionEvent = Me.PostActionEvent
			If postActionEvt IsNot Nothing Then
				Return postActionEvt.EventType
			End If
			Return PostActionEvent.PostActionEventType.None
		End Get
	End Property

	''' <summary>
	''' Friend, so only code in the same assembly can read it; only add-form, data-form and
	''' business-process descriptors supply defaults, and anything else yields Nothing.
	''' </summary>
	Friend ReadOnly Property FormDefaultValues() As FormFieldDefaultValueType()
		Get
			If TypeOf Item Is ShowAddDataFormActionDescriptor Then
				Return DirectCast(Item, ShowAddDataFormActionDescriptor).FormDefaultValues
			End If
			If TypeOf Item Is ShowDataFormActionDescriptor Then
				Return DirectCast(Item, ShowDataFormActionDescriptor).FormDefaultValues
			End If
			If TypeOf Item Is StartBusinessProcessAction Then
				Return DirectCast(Item, StartBusinessProcessAction).FormDefaultValues
			End If
			Return Nothing
		End Get
	End Property

	Public Sub Validate()
		' TryCast gives Nothing for non-ShowPage items, so every other action kind passes; a
		' ShowPage whose SectionRecordContext uses SearchListReturnValue throws.
		Dim pageAction = TryCast(Item, ShowPageActionDescriptor)
		If pageAction IsNot Nothing Then
			If pageAction.SectionRecordContext IsNot Nothing AndAlso pageAction.SectionRecordContext.ContextType = ActionContext.ActionContextType.SearchListReturnValue Then
				Throw New Exception("SearchListReturnValue is not a supported context type for SectionRecordContext.")
			End If
		End If
	End Sub

End Class
