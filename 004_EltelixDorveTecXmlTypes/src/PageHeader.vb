' Holds a page header's caption settings and its ContextLinks for XML serialization, with
' HideCaption kept as a string. GetContextLinkByID looks up a link by ID. RequiresHeader combines
' HideCaption with the link list to decide whether a header is needed.
Imports System.Xml.Serialization
Imports System.ComponentModel

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Public Class PageHeader

	<XmlArrayItem(IsNullable:=False)> _
	Public ContextLinks() As ContextLink

	''' <remarks/>
	<XmlAttribute()> _
	Public Caption As String

	''' <remarks/>
	<XmlAttribute()> _
	Public ImageKey As String

	''' <remarks/>
	<XmlAttribute, _
	DefaultValue("")> _
	Public CaptionResourceKey As String = ""

	''' <remarks/>
	<XmlAttribute, _
		DefaultValue("")> _
	Public FavoriteCaption As String = ""

	''' <remarks/>
	<XmlAttribute, _
	DefaultValue("")> _
	Public FavoriteCaptionResourceKey As String = ""

	''' <remarks/>
	<XmlAttribute, _
		DefaultValue("False")> _
	Public HideCaption As String = "False"

	''' <summary>
	''' Returns the first link with a matching ID, or Nothing when ContextLinks is Nothing or none
	''' match.
	''' </summary>
	Public Function GetContextLinkByID(ByVal contextLinkID As Guid) As ContextLink
		If Me.ContextLinks IsNot Nothing Then
			Dim link As ContextLink
			For Each link In Me.ContextLinks
				If link.ID = contextLinkID Then
					Return link
				End If
			Next
		End If
		Return Nothing
	End Function

	Public ReadOnly Property RequiresHeader() As Boolean
		Get
			Dim isCaptionHidden As Boolean
			' TryParse accepts "true" in any letter case; an unparseable value leaves
			' isCaptionHidden False, so the header is kept.
			Boolean.TryParse(Me.HideCaption, isCaptionHidden)
			If isCaptionHidden Then
				' The header is dropped only when the caption is hidden and there are no context
				' links to show.
				If Me.ContextLinks Is Nothing OrElse Me.ContextLinks.Length = 0 Then
					Return False
				End If
			End If
			Return True
		End Get
	End Property

End Class
