#If Not PocketPC Then
Imports System.Collections.Generic
#End If
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports System.Security.Permissions
Imports Eltelix.DorveTec.Security
Namespace DataLists.TopLevel
	''' <summary>
	''' Contains list rows for inactivity reason codes.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentInactivityReasonCodesList
		''' <summary>
		''' The constructor is private because the class is used only through its shared members.
		''' </summary>
		Private Sub New()
		End Sub
		
		''' <summary>
		''' Unique identifier of the <see cref="ConstituentInactivityReasonCodesList"/> list.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		Private Shared ReadOnly _specId As System.Guid
		
		''' <summary>
		''' Builds one typed row from the raw string values of a single server row.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentInactivityReasonCodesListRow
			Return New ConstituentInactivityReasonCodesListRow(rowValues)
		End Function
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentInactivityReasonCodesListRow) = AddressOf CreateListRow
		
		''' <summary>
		''' Creates an DorveTecWebService request to load <see cref="ConstituentInactivityReasonCodesListRow"/> rows.
		''' </summary>
		''' <returns>
		''' The request can be passed into the web service's 
		'''   <see cref="DorveTecWebService.LoadDataList"/> method.
		''' The service call will return <see cref="ConstituentInactivityReasonCodesListRow"/> objects
		'''   in its Tag property.
		''' </returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
		
		''' <summary>
		''' Returns the specified rows from this list.
		''' </summary>
		''' <returns>An array of <see cref="ConstituentInactivityReasonCodesListRow"/> objects</returns>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentInactivityReasonCodesListFilterData) As ConstituentInactivityReasonCodesListRow()
			Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			' A Nothing filter leaves Parameters unset. Otherwise Parameters takes whatever the
			' filter builds, which may be Nothing.
			If (Not (filter) Is Nothing) Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			Return GetRows(provider, request)
		End Function
		
		''' <summary>
		''' Returns the specified rows from this list.
		''' </summary>
		''' <returns>An array of ConstituentInactivityReasonCodesListRow objects</returns>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentInactivityReasonCodesListRow()
			Return DataListServices.GetListRows(Of ConstituentInactivityReasonCodesListRow)(provider, _rowFactoryDelegate, request)
		End Function
		
	End Class
End Namespace
