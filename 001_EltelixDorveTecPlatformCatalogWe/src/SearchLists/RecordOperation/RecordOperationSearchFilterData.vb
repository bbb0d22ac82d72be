' Holds the filter values for a record-operation search list and turns them into a DataFormItem
' keyed by field name, which a search request can carry as its filter. ONLYLOADED starts as True,
' so a fresh instance still has one value to pass on.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.RecordOperation

<Serializable(),  _
 GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class RecordOperationSearchFilterData
	
	Private _NAME As String

	' Nullable property member: _RECORDTYPE
	' None Allowed
	Private _RECORDTYPE As Nullable(Of Guid)

	' Nullable property member: _ONLYLOADED
	' Default allowed
	Private _ONLYLOADED As Nullable(Of Boolean) = CType(1,Boolean)

	Public Property NAME As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property

	Public Property RECORDTYPE As Nullable(Of Guid)
		Get
			Return _RECORDTYPE
		End Get
		Set(ByVal value As Nullable(Of Guid))
			_RECORDTYPE = value
		End Set
	End Property

	Public Property ONLYLOADED As Nullable(Of Boolean)
		Get
			Return _ONLYLOADED
		End Get
		' Default allowed
		Set(ByVal value As Nullable(Of Boolean))
			_ONLYLOADED = value
		End Set
	End Property

	''' <summary>
	''' Returns Nothing rather than an empty item when no value was stored, so a caller can assign
	''' the result straight to a request's Filter.
	''' </summary>
	Friend Function BuildDataFormItemForFilter As DataFormItem
		Dim fi As DataFormItem = New DataFormItem
		Dim v As Object = Nothing

		v = NAME
		fi.SetValueIfNotNull("NAME", v)

		' An unset Nullable(Of Guid) boxes to Nothing, so v is Nothing here when RECORDTYPE has no
		' value.
		v = RECORDTYPE
		fi.SetValueIfNotNull("RECORDTYPE", v)

		v = ONLYLOADED
		fi.SetValueIfNotNull("ONLYLOADED", v)

		If ((fi.Values Is Nothing) OrElse (fi.Values.Count = 0)) Then
			Return Nothing
		End If

		Return fi
	End Function

End Class

End Namespace
