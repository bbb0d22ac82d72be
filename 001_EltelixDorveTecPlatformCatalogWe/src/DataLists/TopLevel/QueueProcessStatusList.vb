' Fetches the rows of the queue process status data list, identified by a fixed GUID, as
' QueueProcessStatusListRow objects. A caller passes either a QueueProcessStatusListFilterData,
' whose form becomes the request parameters, or a request it has prepared from CreateRequest. Both
' paths end in DataListServices.GetListRows with the shared row factory delegate.
Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class QueueProcessStatusList

        ''' <summary>
        ''' Put into each request by CreateRequest. QueueProcessStatusListRow reads it through
        ''' SpecId for its column-count check.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("{b0083fcd-52da-4849-99ab-e97fb51937bf}")
        ''' <summary>
        ''' Created once and handed to GetListRows so each row's string values become a
        ''' QueueProcessStatusListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of QueueProcessStatusListRow) = AddressOf QueueProcessStatusList.CreateListRow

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

        Private Shared Function CreateListRow(ByVal rowValues As String()) As QueueProcessStatusListRow
            Return New QueueProcessStatusListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, _specId)
        End Function

        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As QueueProcessStatusListFilterData) As QueueProcessStatusListRow()
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' A Nothing filter leaves the request parameters untouched.
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return GetRows(provider, request)
        End Function

        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As QueueProcessStatusListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
        End Function

    End Class

End Namespace
