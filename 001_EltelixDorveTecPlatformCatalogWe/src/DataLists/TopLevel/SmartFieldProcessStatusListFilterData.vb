' Holds the one status-code filter value for the Smart Field Process Status data list. It turns
' that value into the DataFormItem used as a load request's parameters. The value is only stored
' until BuildDataFormItemForFilter reads it, so a change made after that call does not reach an
' item that was already built.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI.Fields
Imports System.Collections.Generic
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

	''' <summary>
	''' Represents a filter for the <see cref="SmartFieldProcessStatusList">Smart Field Process Status</see> data list.
	''' </summary>
	<System.Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SmartFieldProcessStatusListFilterData

#Region "Fields"

#Region "Filter Fields"

		''' <summary>
		''' No initialiser, so a new filter starts at the zero member, Completed.
		''' </summary>
		Private _StatusCode As StatusCodeVALUES

#End Region

#End Region

#Region "Public / Protected / Friend Properties"

#Region "Filter Properties"

		Public Property StatusCode() As StatusCodeVALUES
			Get
				Return Me._StatusCode
			End Get
			Set(ByVal value As StatusCodeVALUES)
				Me._StatusCode = value
			End Set
		End Property

	''' <summary>
	''' Nested inside the filter class. The members get the implicit values 0, 1 and 2 in
	''' declaration order, so reordering them changes the number behind each name.
	''' </summary>
	Public Enum StatusCodeVALUES

		[Completed]
		Running
		[Did_Not_Finish]

	End Enum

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

	' Boxing a non-nullable enum never gives Nothing, so SetValueIfNotNull always gets a real
	' value here, even when StatusCode was never set.
	itemValue = Me.StatusCode
	item.SetValueIfNotNull("StatusCode", itemValue)

	' When nothing was added, Nothing is returned instead of an empty item, and the caller then
	' assigns Nothing to request.Parameters.
	If item.Values Is Nothing OrElse item.Values.Count = 0 Then
		Return Nothing
	End If

		Return item

	End Function

#End Region

#End Region

End Class
End Namespace
