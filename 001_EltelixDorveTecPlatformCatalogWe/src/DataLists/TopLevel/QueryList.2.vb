' Fetches the rows of one server data list, identified by a fixed GUID, and turns each row's
' string values into a QueryListRow. There are two ways in. A caller can pass a
' QueryListFilterData, whose values become the request parameters. Or it can get a request from
' CreateRequest, adjust it, and pass it to the second GetRows overload. Both ways end in
' DataListServices.GetListRows, which gets the shared row factory delegate.
Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class QueryList

        ''' <summary>
        ''' Identifies this list on the server and is put into every request that CreateRequest
        ''' builds.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("{3007d7e3-2b9e-4e52-9df1-3bccf2e69cb2}")
        ''' <summary>
        ''' Built once for the type and passed to GetListRows as the way to turn one row's string
        ''' array into a QueryListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of QueryListRow) = AddressOf QueryList.CreateListRow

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

        Private Shared Function CreateListRow(ByVal rowValues As String()) As QueryListRow
            Return New QueryListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, _specId)
        End Function

        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As QueryListFilterData) As QueryListRow()
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' With no filter, the request keeps the parameters CreateRequest gave it. With a
            ' filter that yields no values, Parameters becomes Nothing.
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return GetRows(provider, request)
        End Function

        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As QueryListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
        End Function

    End Class

End Namespace
