' Loads correspondence process rows through static members only. CreateRequest builds a load
' request for SpecId. The filter overload of GetRows fills that request's Parameters from the
' filter, then defers to the request overload, which passes the request and the shared row factory
' to DataListServices.GetListRows. The private constructor means the class is never instantiated.
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class CorrespondenceProcessList
        
        ''' <summary>
        ''' This Shared ReadOnly field is not assigned in this class. It is read through SpecId,
        ''' both when building requests and in the row constructor's column-count check.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' This delegate is built once from CreateListRow and reused by every GetRows call to turn
        ''' a string array into a CorrespondenceProcessListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CorrespondenceProcessListRow) = AddressOf CreateListRow
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Private Shared Function CreateListRow(ByVal rowValues As String()) As CorrespondenceProcessListRow
            Return New CorrespondenceProcessListRow(rowValues)
        End Function
        
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As CorrespondenceProcessListFilterData) As CorrespondenceProcessListRow()
            Dim request As WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' With a Nothing filter, Parameters stays as CreateRequest left it. A filter that
            ' yields no values sets Parameters to Nothing.
            If (Not (filter) Is Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return GetRows(provider, request)
        End Function
        
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataListLoadRequest) As CorrespondenceProcessListRow()
            Return DorveTec.WebAPI.DataListServices.GetListRows(Of CorrespondenceProcessListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
End Namespace
