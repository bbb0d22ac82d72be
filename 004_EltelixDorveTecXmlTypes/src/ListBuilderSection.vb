Imports System.Xml.Serialization

''' <summary>
''' Maps a list builder section element in the page definition namespace, with its column list and
''' render style as child elements and its flags as attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>
Public Class ListBuilderSection

	''' <summary>
	''' Serializes as a RequiredColumns wrapper holding one Column child per array entry, and
	''' IsNullable False means null entries are not written as nil elements.
	''' </summary>
	<XmlArrayItem("Column", IsNullable:=False)> _
	Public RequiredColumns() As ListBuilderRequiredColumn

	''' <summary>
	''' Optional child element; when it is absent, both DetailForm and Legend return Nothing.
	''' </summary>
	Public RenderStyle As ListBuilderRenderStyleType

	''' <remarks/>
	<XmlAttribute()> _
	Public QueryViewID As System.Guid

	''' <remarks/>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute(False)> _
	Public AutoDisplayFilters As Boolean = False

	''' <summary>
	''' Each Allow flag defaults to True, so the serializer writes the attribute only when the flag
	''' is False.
	''' </summary>
	<XmlAttribute(), _
	System.ComponentModel.DefaultValueAttribute(True)> _
	Public AllowSearch As Boolean = True

	<XmlAttribute(), _
   System.ComponentModel.DefaultValueAttribute(True)> _
	Public AllowSave As Boolean = True

	<XmlAttribute(), _
   System.ComponentModel.DefaultValueAttribute(True)> _
	Public AllowColumnFiltering As Boolean = True

	<XmlAttribute(), _
   System.ComponentModel.DefaultValueAttribute(True)> _
	Public AllowColumnConfiguration As Boolean = True

	''' <remarks/>
	<XmlAttribute(DataType:="positiveInteger"), _
	System.ComponentModel.DefaultValueAttribute("30")> _
	Public ItemsPerPage As String = "30"

	''' <remarks/>
	Public ReadOnly Property DetailForm() As DetailViewForm
		Get
			' The render style item is taken as a StandardViewDataListRenderStyle. List
			' builders use only that one style.
			If RenderStyle IsNot Nothing Then
				Dim renderStyleItem As StandardViewDataListRenderStyle = RenderStyle.Item
				Return renderStyleItem.DetailViewForm
			End If
			' Unlike DataListSectionType, a missing render style gets no default style here, so
			' there is no detail form.
			Return Nothing
		End Get
	End Property

	Public ReadOnly Property Legend() As Legend
		Get
			' A null RenderStyle gives Nothing, so callers must handle a missing legend.
			If RenderStyle IsNot Nothing Then
				Dim renderStyleItem = RenderStyle.Item
				Return renderStyleItem.Legend
			End If

			Return Nothing
		End Get
	End Property


   End Class
