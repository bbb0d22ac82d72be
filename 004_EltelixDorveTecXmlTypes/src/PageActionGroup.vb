' Describes a group of page actions for XML serialization. The Actions array is written as Action
' child elements and the simple settings as XML attributes. Visible and DefaultCollapsed are kept
' as text strings, and their DefaultValue attributes mean unchanged values are not written.
' RenderLocationType and GetActionByID only read this deserialized state.
Imports System.Xml.Serialization
Imports System.ComponentModel

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Public Class PageActionGroup

	''' <remarks/>
	<XmlArrayItem("Action", IsNullable:=False)> _
	Public Actions() As PageActionType

	''' <remarks/>
	Public RenderLocation As PageActionGroupRenderLocation

	''' <remarks/>
	<XmlAttribute()> _
	Public ID As System.Guid

	''' <remarks/>
	<XmlAttribute()> _
	Public Caption As String

	''' <remarks/>
	<XmlAttribute(), _
	 System.ComponentModel.DefaultValueAttribute("")> _
	Public ImageKey As String = ""

	<XmlAttribute, _
	DefaultValue("")> _
	Public CaptionResourceKey As String = ""

	<XmlAttribute, _
	DefaultValue("True")> _
	Public Visible As String = "True"

	<XmlAttribute(), _
	 System.ComponentModel.DefaultValueAttribute("False")> _
	Public DefaultCollapsed As String = "False"

	'Convenience property, retrieves the pageactiongrouprender type
	<XmlIgnore()> _
	Public ReadOnly Property RenderLocationType() As PageActionGroupRenderLocationType
		Get
			' Only a render location whose Item is a tab counts as Tab; a missing RenderLocation
			' or any other Item falls back to ExplorerBar.
			If Me.RenderLocation IsNot Nothing AndAlso TypeOf Me.RenderLocation.Item Is PageActionGroupRenderLocationTab Then
				Return PageActionGroupRenderLocationType.Tab
			Else
				Return PageActionGroupRenderLocationType.ExplorerBar
			End If

		End Get

	End Property

	''' <summary>
	''' Linear scan that returns the first action with a matching ID, or Nothing when Actions is
	''' Nothing or no ID matches.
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

End Class
