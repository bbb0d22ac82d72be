' Static loader for correspondence process status rows. CreateRequest makes a request for SpecId.
' GetRows with a filter copies the filter's DataFormItem into request.Parameters and forwards the
' request to the other overload. That overload passes the request and the shared row factory to
' DataListServices.GetListRows and returns the typed rows.
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class CorrespondenceProcessStatusList
        
        ''' <summary>
        ''' This field is not assigned in this class. Through SpecId it identifies the list both in
        ''' CreateRequest and in the row constructor's column check.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' This delegate is created once during type initialization, so every GetRows call reuses
        ''' the same mapping from a string array to a CorrespondenceProcessStatusListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CorrespondenceProcessStatusListRow) = AddressOf CreateListRow
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Private Shared Function CreateListRow(ByVal rowValues As String()) As CorrespondenceProcessStatusListRow
            Return New CorrespondenceProcessStatusListRow(rowValues)
        End Function
        
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As CorrespondenceProcessStatusListFilterData) As CorrespondenceProcessStatusListRow()
            Dim request As WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' The status filter's StatusCode is a non-nullable enum, so any filter object supplies
            ' a boxed value. With a Nothing filter, Parameters keeps whatever CreateRequest gave
            ' it.
            If (Not (filter) Is Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return GetRows(provider, request)
        End Function
        
        ''' <summary>
        ''' Callers can take a request from CreateRequest, adjust it, and pass it here directly
        ''' without a filter object.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataListLoadRequest) As CorrespondenceProcessStatusListRow()
            Return DorveTec.WebAPI.DataListServices.GetListRows(Of CorrespondenceProcessStatusListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
End Namespace
