' Fetches the rows of the record types data list, identified by a fixed GUID, as
' RecordTypesListRow objects. GetRows with a RecordTypesListFilterData builds a request from
' CreateRequest and attaches the filter's form as parameters. The request overload lets a caller
' prepare the request itself. Both end in DataListServices.GetListRows with the shared row factory
' delegate.
Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypesList

        ''' <summary>
        ''' Put into each request by CreateRequest, and read through SpecId by RecordTypesListRow
        ''' for its column-count check.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("{6facfefd-2397-45af-9626-4f53b1af1831}")
        ''' <summary>
        ''' Created once and passed to GetListRows so each row's string array becomes a
        ''' RecordTypesListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of RecordTypesListRow) = AddressOf RecordTypesList.CreateListRow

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

        Private Shared Function CreateListRow(ByVal rowValues As String()) As RecordTypesListRow
            Return New RecordTypesListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, _specId)
        End Function

        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As RecordTypesListFilterData) As RecordTypesListRow()
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' A Nothing filter leaves the parameters from CreateRequest unchanged.
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return GetRows(provider, request)
        End Function

        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypesListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
        End Function

    End Class

End Namespace
