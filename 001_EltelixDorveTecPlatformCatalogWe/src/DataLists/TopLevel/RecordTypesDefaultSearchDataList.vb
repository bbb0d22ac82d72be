' Fetches the rows of the record type default search data list, identified by a fixed GUID, as
' RecordTypesDefaultSearchDataListRow objects. This list has no filter type. One GetRows overload
' sends a plain request from CreateRequest, and the other sends a request the caller prepared.
' Both go to DataListServices.GetListRows with the shared row factory delegate.
Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypesDefaultSearchDataList

        ''' <summary>
        ''' Put into each request by CreateRequest, and read through SpecId by the row class for its
        ''' column-count check.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("{da110013-4aaf-4a00-b74b-697b9b549e28}")
        ''' <summary>
        ''' Built once and given to GetListRows so each row's string array becomes a
        ''' RecordTypesDefaultSearchDataListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of RecordTypesDefaultSearchDataListRow) = AddressOf RecordTypesDefaultSearchDataList.CreateListRow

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

        Private Shared Function CreateListRow(ByVal rowValues As String()) As RecordTypesDefaultSearchDataListRow
            Return New RecordTypesDefaultSearchDataListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Sends the request with no parameters added, because this list takes no filter.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As RecordTypesDefaultSearchDataListRow()
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            Return GetRows(provider, request)
        End Function

        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypesDefaultSearchDataListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
        End Function

    End Class

End Namespace
