' Fetches the rows of the queue process data list, identified by a fixed GUID, as
' QueueProcessListRow objects. GetRows with a QueueProcessListFilterData builds a request from
' CreateRequest and attaches the filter's form as parameters. The request overload lets a caller
' prepare the request itself. Both end in DataListServices.GetListRows, which gets the shared row
' factory delegate.
Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class QueueProcessList

        ''' <summary>
        ''' Sent in every request from CreateRequest, and also read by QueueProcessListRow through
        ''' SpecId during its column-count check.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("{104c86dc-a2f4-45a8-ab07-a389c545f42d}")
        ''' <summary>
        ''' Built once and passed to GetListRows so each returned string array becomes a
        ''' QueueProcessListRow through the Friend row constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of QueueProcessListRow) = AddressOf QueueProcessList.CreateListRow

        ''' <summary>
        ''' Private, so the class is used only through its shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Private Shared Function CreateListRow(ByVal rowValues As String()) As QueueProcessListRow
            Return New QueueProcessListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, _specId)
        End Function

        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As QueueProcessListFilterData) As QueueProcessListRow()
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' Passing Nothing skips the filter entirely and leaves the request's parameters as
            ' CreateRequest set them.
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return GetRows(provider, request)
        End Function

        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As QueueProcessListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
        End Function

    End Class

End Namespace
