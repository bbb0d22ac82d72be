Imports System.Xml.Serialization
Imports System.ComponentModel

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Public Class DataListSectionType

	''' <remarks/>
	Public RenderStyle As DataListRenderStyleType

	''' <remarks/>
	Public ParameterSection As ParameterSection

	''' <remarks/>
	<XmlAttribute()> _
	Public ID As System.Guid

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute(False)> _
	Public ShowBorder As Boolean = False

	''' <summary>
	''' AutoLoadList defaults to True, and DefaultValue(True) makes XmlSerializer leave the
	''' attribute out whenever it is True, so a missing attribute reads back as True only because
	''' the field initializer matches; keep the two in step.
	''' </summary>
	<XmlAttribute(), _
	DefaultValue(True)> _
	Public AutoLoadList As Boolean = True

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute(False)> _
	Public AutoDisplayFilters As Boolean = False

	''' <remarks/>
	<XmlAttribute, _
	 DefaultValue("True")> _
	Public ShowRowTotals As String = "True"

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute("True")> _
	Public AllowSort As String = "True"

	''' <remarks/>
	<XmlAttribute, _
	DefaultValue("False")> _
	Public HideFilters As String = "False"

	''' <remarks/>
	<XmlAttribute(DataType:="positiveInteger"), _
	DefaultValue("50")> _
	Public ItemsPerPage As String = "50"

	''' <remarks/>
	<XmlType([Namespace]:="bb_dorvetec_commontypes")> _
	Public Enum DataListRenderType
		''' <summary>
		''' Each member pairs with one render style class tested in RenderType, and the enum
		''' serializes under the common types namespace rather than the page definition one.
		''' </summary>
		GroupedView
		RepeaterView
		StandardGridView
		RelationalGridView
	End Enum

	''' <remarks>Here, for backwards compatibility, null render styles
	''' map to a standard view.</remarks>
	Public ReadOnly Property RenderType() As DataListRenderType
		Get
			If RenderStyle Is Nothing Then
				' default to standard render style.
				Return DataListRenderType.StandardGridView
			End If
			' The type checks run in order and stop at the first match, so with a
			' StandardViewDataListRenderStyle item the result is StandardGridView.
			If TypeOf RenderStyle.Item Is StandardViewDataListRenderStyle Then
				Return DataListRenderType.StandardGridView
			End If
			If TypeOf RenderStyle.Item Is GroupedViewDataListRenderStyle Then
				Return DataListRenderType.GroupedView
			End If
			If TypeOf RenderStyle.Item Is RepeaterViewDataListRenderStyle Then
				Return DataListRenderType.RepeaterView
			End If
			If TypeOf RenderStyle.Item Is RelationalViewDataListRenderStyle Then
				Return DataListRenderType.RelationalGridView
			End If
			' Fallback: an Item of none of the four classes, including a null Item (TypeOf Nothing
			' is never true), is reported as GroupedView.
			Return DataListRenderType.GroupedView
		End Get
	End Property

	''' <summary>
	''' The DataListRenderStyle detail view form.
	''' </summary>
	Public ReadOnly Property DetailForm() As DetailViewForm
		Get
			If RenderStyle IsNot Nothing Then
				' The case picks the render style class that RenderType matched for
				' RenderStyle.Item. A null RenderStyle gives Nothing here, even though
				' RenderType reports StandardGridView for it.
				Select Case Me.RenderType
					' Because the enclosing check excludes a null RenderStyle, StandardGridView
					' here can only come from a StandardViewDataListRenderStyle item, so the
					' TryCast yields that same object.
					Case DataListRenderType.StandardGridView
						Dim rs As StandardViewDataListRenderStyle = TryCast(RenderStyle.Item, StandardViewDataListRenderStyle)
						Return rs.DetailViewForm
					Case DataListRenderType.GroupedView
						Dim rs As GroupedViewDataListRenderStyle = TryCast(RenderStyle.Item, GroupedViewDataListRenderStyle)
						Return rs.DetailViewForm
					Case DataListRenderType.RepeaterView
						Dim rs As RepeaterViewDataListRenderStyle = TryCast(RenderStyle.Item, RepeaterViewDataListRenderStyle)
						Return rs.DetailViewForm
					Case DataListRenderType.RelationalGridView
						Dim rs As RelationalViewDataListRenderStyle = TryCast(RenderStyle.Item, RelationalViewDataListRenderStyle)
						Return rs.DetailViewForm
				End Select
			End If
			' Every case above returns and RenderType yields only these four values, so this line
			' is reached only when RenderStyle is null.
			Return Nothing
		End Get
	End Property

	''' <summary>
	''' The DataListRenderStyle legend.
	''' </summary>
	Public ReadOnly Property Legend() As Legend
		Get
			' This uses the same dispatch as DetailForm, so a change to RenderType's mapping
			' affects both properties.
			If RenderStyle IsNot Nothing Then
				Select Case Me.RenderType
					Case DataListRenderType.StandardGridView
						Dim rs As StandardViewDataListRenderStyle = TryCast(RenderStyle.Item, StandardViewDataListRenderStyle)
						Return rs.Legend
					Case DataListRenderType.GroupedView
						Dim rs As GroupedViewDataListRenderStyle = TryCast(RenderStyle.Item, GroupedViewDataListRenderStyle)
						Return rs.Legend
					' Repeater views have no legend, so this case falls through and returns
					' Nothing.
					Case DataListRenderType.RepeaterView
						'no legend
					Case DataListRenderType.RelationalGridView
						Dim rs As RelationalViewDataListRenderStyle = TryCast(RenderStyle.Item, RelationalViewDataListRenderStyle)
						Return rs.Legend
				End Select
			End If
			' Reached for a null RenderStyle and for the RepeaterView case, which sets no return
			' value.
			Return Nothing
		End Get
	End Property

End Class
