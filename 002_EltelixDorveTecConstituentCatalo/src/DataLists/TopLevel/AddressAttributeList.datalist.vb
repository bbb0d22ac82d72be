' Address attribute rows are fetched by a workflow activity that takes neither a filter nor a
' context record. Its only input is the web service provider, which it hands to the client GetRows
' call.
Imports System

Namespace DataLists.TopLevel
	
	Partial Public NotInheritable Class AddressAttributeListLoad
	
		#Region "Method Overrides"
	
		Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Catalog.WebApiClient.DataLists.TopLevel.AddressAttributeListRow()
	
			' The activityContext parameter is not read, because there are no workflow arguments
			' to resolve for this list.
			Dim rows As Catalog.WebApiClient.DataLists.TopLevel.AddressAttributeListRow() = Catalog.WebApiClient.DataLists.TopLevel.AddressAttributeList.GetRows( _
				provider _
			)
			Return rows
	
		End Function
	
		#End Region
	
		#Region "Script Generated Specification Information"
	
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Address Attribute List"
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a list for all attribute values for an address."
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' An empty string marks this as a top-level list with no context record.
				Return ""
			End Get
		End Property
	
		#End Region
	
	End Class
	
End Namespace
