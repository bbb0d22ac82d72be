Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
	''' <summary>
	''' Entry point for the address attribute list. It has no instance state, so every member is
	''' Shared.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AddressAttributeList
		Private Shared ReadOnly _specId As Guid
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of AddressAttributeListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private so no instance can be created.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' The spec ID for the data list.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Builds one typed row from the string values of one server row.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues As String()) As AddressAttributeListRow
			Return New AddressAttributeListRow(rowValues)
		End Function

        ''' <summary>
        ''' Create a request object for the specified data list. This request can be used with the
        ''' <see cref="M:Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.AddressAttributeList.GetRows(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest)"/> method. Or the
        ''' parameters can be manipulated if the filter form UI is available.
        ''' </summary>
        ''' <param name="provider">Provider to retrieve the spec from.</param>
        ''' <returns>A list load request object. </returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, AddressAttributeList.SpecId)
		End Function

        ''' <summary>
        ''' Gets the data list rows for the specified filter.
        ''' </summary>
        ''' <param name="provider">The provider that retrieves the resource.</param>
        ''' <returns>A rows array</returns>
		Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As AddressAttributeListRow()
			' No context record and no filter are set, so the request goes out exactly as
			' CreateRequest built it.
			Dim dataListLoadRequest As DataListLoadRequest = AddressAttributeList.CreateRequest(provider)
			

			' Same as calling the request overload with a fresh CreateRequest result.
			Return AddressAttributeList.GetRows(provider, dataListLoadRequest)
		End Function

        ''' <summary>
        ''' Gets the data list rows for the specified load request.
        ''' </summary>
        ''' <param name="provider">The provider that handles the web request.</param>
        ''' <param name="request">The data list load request.</param>
        ''' <returns>An array of rows from the specified data list.</returns>
		Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As AddressAttributeListRow()
			' The row factory and request are passed to DataListServices without further checks.
			Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
		End Function
	End Class
End Namespace
