' Holds an optional include-inactive flag for the Time Zone Entry data list. It builds the
' DataFormItem that the list's GetRows assigns to request.Parameters when a filter object is
' given.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI.Fields
Imports System.Collections.Generic
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

	''' <summary>
	''' Represents a filter for the <see cref="TimeZoneEntryDataList">Time Zone Entry</see> data list.
	''' </summary>
	<System.Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class TimeZoneEntryDataListFilterData

#Region "Fields"

#Region "Filter Fields"

		''' <summary>
		''' Nothing means unset, which is distinct from an explicit False.
		''' </summary>
		Private _INCLUDEINACTIVE As Global.System.Nullable(Of Boolean)

#End Region

#End Region

#Region "Public / Protected / Friend Properties"

#Region "Filter Properties"

		Public Property INCLUDEINACTIVE() As Global.System.Nullable(Of Boolean)
			Get
				Return Me._INCLUDEINACTIVE
			End Get
			Set(ByVal value As Global.System.Nullable(Of Boolean))
				Me._INCLUDEINACTIVE = value
			End Set
		End Property

#End Region

#End Region

#Region "Public Methods"

#Region "Constructors"
#End Region

#End Region

#Region "Non-public Methods"

#Region "Building Methods"

	Friend Function BuildDataFormItemForFilter() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim item As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
	Dim itemValue As Object = Nothing

	' An unset flag boxes to Nothing. False boxes to a real Boolean, so an explicit False is still
	' handed over as a value.
	itemValue = Me.INCLUDEINACTIVE
	item.SetValueIfNotNull("INCLUDEINACTIVE", itemValue)

	' With nothing added, Nothing is returned, so GetRows sets request.Parameters to Nothing, the
	' same as passing no filter.
	If item.Values Is Nothing OrElse item.Values.Count = 0 Then
		Return Nothing
	End If

		Return item

	End Function

#End Region

#End Region

End Class
End Namespace
