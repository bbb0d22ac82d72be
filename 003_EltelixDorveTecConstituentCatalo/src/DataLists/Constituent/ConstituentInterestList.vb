Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.CodeDom.Compiler

Namespace DataLists.Constituent
    ''' <summary>
    ''' Loads the ConstituentInterestList datalist for one record. It has only shared members, and
    ''' the private constructor prevents instances.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInterestList
        Private Shared ReadOnly _specId As Guid = New Guid("8edcaa6e-953d-44c0-bc47-d0e04adc23df")
        ''' <summary>
        ''' Created once and reused for every load to build each ConstituentInterestListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentInterestListRow) = AddressOf CreateListRow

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
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentInterestListRow
            Return New ConstituentInterestListRow(rowValues)
        End Function

        ''' <summary>
        ''' Creates a <see cref="DataListLoadRequest" /> to load the
        ''' ConstituentInterestList datalist.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' There is no filter overload for this list; only the record ID narrows the load. A null
        ''' or empty recordID throws before any request is made.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentInterestListRow()
            If (String.IsNullOrEmpty(recordID) = True) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Executes the given <paramref name="request" /> using the given
        ''' <paramref name="provider" /> to get the rows associated with this
        ''' datalist.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentInterestListRow()
            ' This overload does not check ContextRecordID; the caller sets it on the request.
            Return DataListServices.GetListRows(Of ConstituentInterestListRow)(provider, _rowFactoryDelegate, request)
        End Function
#End Region
    End Class
End Namespace
