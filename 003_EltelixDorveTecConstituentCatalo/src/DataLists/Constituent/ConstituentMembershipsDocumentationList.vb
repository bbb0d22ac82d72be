' Fetches the documentation rows of a data list keyed by a fixed spec Guid, for one context
' record. The three-argument GetRows requires a non-empty record ID, creates the request through
' CreateRequest, and adds the filter's DataFormItem as Parameters when a filter is supplied. It
' then delegates to the two-argument GetRows, which gives the request and the shared factory to
' DataListServices.GetListRows to produce ConstituentMembershipsDocumentationListRow objects.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace DataLists.Constituent
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMembershipsDocumentationList
        ''' <summary>
        ''' Spec key read by SpecId; every request from CreateRequest uses it.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("ee26acc9-8966-424d-8f8c-aa365b5783fe")
        ''' <summary>
        ''' Shared factory that DataListServices uses to turn each string array into a
        ''' ConstituentMembershipsDocumentationListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentMembershipsDocumentationListRow) = AddressOf CreateListRow

        ''' <summary>
        ''' Private, so the class cannot be instantiated; only its shared members are used.
        ''' </summary>
        Private Sub New()
        End Sub

#Region "Properties"
        ''' <summary>
        ''' The unique identifier of the spec used to define this
        ''' datalist in the database.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
#End Region

#Region "Shared Methods"
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentMembershipsDocumentationListRow
            Return New ConstituentMembershipsDocumentationListRow(rowValues)
        End Function

        ''' <summary>
        ''' Creates a <see cref="DataListLoadRequest" /> to load the
        ''' ConstituentMembershipsDocumentationList datalist.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Throws ArgumentException for a null or empty recordID before contacting the provider. A
        ''' Nothing filter sends no parameters from this method.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentMembershipsDocumentationListFilterData) As ConstituentMembershipsDocumentationListRow()
            If (String.IsNullOrEmpty(recordID) = True) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            If (filter IsNot Nothing) Then
                ' The builder may return Nothing, in which case Parameters is set to Nothing.
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Executes the given <paramref name="request" /> using the given
        ''' <paramref name="provider" /> to get the rows associated with this
        ''' datalist.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentMembershipsDocumentationListRow()
            ' Callers that need more control can build a request with CreateRequest, change it,
            ' and call this overload directly.
            Return DataListServices.GetListRows(Of ConstituentMembershipsDocumentationListRow)(provider, _rowFactoryDelegate, request)
        End Function
#End Region
    End Class
End Namespace
