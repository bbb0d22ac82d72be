#Region "Imports"
Imports System.CodeDom.Compiler
Imports System.Diagnostics.CodeAnalysis

Imports Eltelix.DorveTec.WebAPI.Surface
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace DataLists.Constituent
#Region "Generated DataList Code"
#Region "PhonesList"

    ''' <summary>
    ''' PhonesList, call its methods to get data
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class PhonesList

        ''' <summary>
        ''' Assigned once in the shared constructor. The same id identifies this list in every
        ''' request.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of PhonesListRow)

        Shared Sub New()
            _specId = New Guid("ab4ed2ff-1000-4137-8fbb-8048aa9476ef")
            _rowFactoryDelegate = AddressOf CreateListRow
        End Sub

        Private Sub New()
        End Sub


        ''' <summary>
        ''' Retrieves the datalist specification id for the PhonesList
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Handed to GetListRows to turn each array of row values into a typed row.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As PhonesListRow
            Return New PhonesListRow(rowValues)
        End Function


        ''' <summary>
        ''' Creates a DataListLoadRequest
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Executes a PhonesList and returns the rows
        ''' </summary>
        ''' <param name="recordID">Record to use as the context of this datalist - Input parameter : IDPARAMETER</param>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, _
                    ByVal recordID As String) As PhonesListRow()
            ' Nothing and the empty string are rejected before a request is built. A value made
            ' only of spaces passes this check.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            ' No filter is taken, so Parameters keeps whatever CreateRequest set.
            Dim request As DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Executes the PhonesList and returns the rows
        ''' </summary>
        ''' <param name="request">A DataListLoadRequest that has been populated with filters, etc.</param>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As PhonesListRow()
            ' No record id check is made here. The caller must set ContextRecordID on the request.
            Return DataListServices.GetListRows(Of PhonesListRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

#End Region

#End Region 'Generated DataLists
End Namespace
