' Acquisition member names are fetched by a workflow activity that needs no context record, and a
' second activity fills in the list's filter. The Load activity reads the filter data argument and
' passes it, with the provider, straight to the client GetRows call. The FilterAssignValues
' activity copies the constituent id and the revenue batch into the filter data. Each one is
' copied only when its argument is bound, and each is checked on its own.
Imports System

Namespace DataLists.TopLevel
	
	Partial Public NotInheritable Class AcquisitionMemberNameListLoad
	
		#Region "Method Overrides"
	
		Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Catalog.WebApiClient.DataLists.TopLevel.AcquisitionMemberNameListRow()
	
			Dim filterDataValue As Catalog.WebApiClient.DataLists.TopLevel.AcquisitionMemberNameListFilterData = Me.FilterData.Get(activityContext)
			' Unlike context-bound lists, only the provider and the filter are passed, because
			' this list has no context record.
			Dim rows As Catalog.WebApiClient.DataLists.TopLevel.AcquisitionMemberNameListRow() = Catalog.WebApiClient.DataLists.TopLevel.AcquisitionMemberNameList.GetRows( _
				provider, _
				filterDataValue _
			)
			Return rows
	
		End Function
	
		#End Region
	
		#Region "Script Generated Specification Information"
	
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Acquisition Member Name List"
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns an acquisition list members name given a constituent ID."
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' An empty record type marks this as a top-level list that runs without a context
				' record.
				Return ""
			End Get
		End Property
	
		#End Region
	
	End Class
	
	Partial Public NotInheritable Class AcquisitionMemberNameListFilterAssignValues
	
		#Region "Method Overrides"
	
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, fd As Catalog.WebApiClient.DataLists.TopLevel.AcquisitionMemberNameListFilterData)
	
			' The two checks are independent: binding only CONSTITUENTID writes that field and
			' leaves REVENUEBATCH on fd as it was.
			If (Not Me.CONSTITUENTID.Expression Is Nothing) Then
				fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
			End If
	
			If (Not Me.REVENUEBATCH.Expression Is Nothing) Then
				fd.REVENUEBATCH = Me.REVENUEBATCH.Get(context)
			End If
	
		End Sub
	
		#End Region
	
	End Class
	
End Namespace
