#Region " Imports "

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists

#End Region

Namespace DataLists.TopLevel

''' <summary>
''' Contains the fields used to create a DataList Filter
''' </summary>
<Serializable> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGroupMemberProspectPlansDatalistFilterData

	''' <summary>
	''' Unlike the other dashboard filters, this one has no SELECTEDCURRENCYID. Only CONSTITUENTID
	''' and ISVISIBLE can be sent.
	''' </summary>
	Private _CONSTITUENTID AS Nullable(Of Guid)
	''' <summary>
	''' ID of the constituent that the prospects should be filtered by.
	''' </summary>
	''' <value>The constituent id.</value>
	Public Property CONSTITUENTID () As Nullable(Of Guid)
		Get
			Return _CONSTITUENTID
		End Get
		Set(value As Nullable(Of Guid))
			_CONSTITUENTID = value
		End Set
	End Property
	Private _ISVISIBLE AS Nullable(Of Boolean)
	''' <summary>
	''' Flag to remove from filter because user cannot see constituent visibility.
	''' </summary>
	''' <value>The is visible.</value>
	Public Property ISVISIBLE () As Nullable(Of Boolean)
		Get
			Return _ISVISIBLE
		End Get
		Set(value As Nullable(Of Boolean))
			_ISVISIBLE = value
		End Set
	End Property
	''' <summary>
	''' Builds the data form item for filter.
	''' </summary>
	''' <returns>DataFormItem.</returns>
	Friend Function BuildDataFormItemForFilter () As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

		Dim DataFormItemForFilter = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

		Dim NullableValueToAdd as Object
		'set nullable values
		NullableValueToAdd = Nothing
		' An unset Nullable boxes to Nothing on assignment to an Object. The keys are the data
		' list's parameter names.
		NullableValueToAdd = Me.CONSTITUENTID
		DataFormItemForFilter.SetValueIfNotNull("CONSTITUENTID", NullableValueToAdd)
		NullableValueToAdd = Me.ISVISIBLE
		DataFormItemForFilter.SetValueIfNotNull("ISVISIBLE", NullableValueToAdd)

		' With neither field set, Nothing is returned instead of an empty item.
		If DataFormItemForFilter.Values Is Nothing OrElse DataFormItemForFilter.Values.count = 0 Then
			Return Nothing
		Else
			Return DataFormItemForFilter
		End If


	End Function

End Class

End Namespace
