' Holds an optional record-type identifier for the Smart Query Definition data list. It builds the
' DataFormItem that the list's GetRows assigns to request.Parameters, and GetRows calls this only
' when a filter object is passed.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI.Fields
Imports System.Collections.Generic
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

	''' <summary>
	''' Represents a filter for the <see cref="SmartQueryDefinitionList">Smart Query Definition</see> data list.
	''' </summary>
	<System.Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SmartQueryDefinitionListFilterData

#Region "Fields"

#Region "Filter Fields"

		''' <summary>
		''' Nullable, so "not set" can be told apart from every Guid value.
		''' </summary>
		Private _RECORDTYPEID As Global.System.Nullable(Of System.Guid)

#End Region

#End Region

#Region "Public / Protected / Friend Properties"

#Region "Filter Properties"

		Public Property RECORDTYPEID() As Global.System.Nullable(Of System.Guid)
			Get
				Return Me._RECORDTYPEID
			End Get
			Set(ByVal value As Global.System.Nullable(Of System.Guid))
				Me._RECORDTYPEID = value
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

	' An unset Nullable boxes to Nothing rather than to a default Guid. A set value boxes to the
	' Guid itself.
	itemValue = Me.RECORDTYPEID
	item.SetValueIfNotNull("RECORDTYPEID", itemValue)

	' If no value was added, the method returns Nothing, so GetRows sets request.Parameters to
	' Nothing and an empty filter acts like no filter.
	If item.Values Is Nothing OrElse item.Values.Count = 0 Then
		Return Nothing
	End If

		Return item

	End Function

#End Region

#End Region

End Class
End Namespace
