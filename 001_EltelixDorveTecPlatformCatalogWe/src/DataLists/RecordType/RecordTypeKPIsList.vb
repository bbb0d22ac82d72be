' Loads the RecordTypeKPIs data list rows for a given record and maps each string row to a
' RecordTypeKPIsListRow. The recordID overload of GetRows validates the ID, puts it on a request
' from CreateRequest and forwards it to the request overload. That overload gives
' DataListServices.GetListRows the request plus a cached factory delegate, which wraps the row
' constructor. Each row is checked against SpecId and then split into typed properties.
#If PocketPC Then
Imports StringStream = Eltelix.DorveTec.XmlTypes.StringStream
#End If
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.RecordType
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeKPIsList
        ''' <summary>
        ''' Keeps the class static in practice: callers reach it only through SpecId, CreateRequest
        ''' and GetRows.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Shared by CreateRequest and the row constructor, so both refer to the same list spec.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' Wraps the Friend row constructor in the shape DataListRowFactoryDelegate expects,
        ''' letting GetListRows create rows one at a time.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As RecordTypeKPIsListRow
            Return New RecordTypeKPIsListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RecordTypeKPIsListRow()
            ' Rejects Nothing and "" with an ArgumentException naming recordID, so no service call
            ' is made without a context record. Whitespace-only IDs pass this test.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Used directly when the request needs changes beyond ContextRecordID; it forwards the
        ''' request without inspecting it.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypeKPIsListRow()
            Return DataListServices.GetListRows(Of RecordTypeKPIsListRow)(provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Created once during type initialization and reused by every GetRows call.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RecordTypeKPIsListRow) = AddressOf CreateListRow
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeKPIsListRow
        ''' <summary>
        ''' Gives a blank row: Guid.Empty ID, Nothing strings, INSTALLED False.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            ' Validation precedes any indexing. Positions map as 0 to ID through the Guid
            ' converter, 1 to 4 to the four string properties in order, and 5 to INSTALLED through
            ' the Boolean converter. If the array's highest index is below 5, the read of the
            ' first absent position throws IndexOutOfRangeException, unless the check has already
            ' rejected the array.
            DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.RecordType.RecordTypeKPIsList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._NAME = dataListRowValues(1)
            Me._DESCRIPTION = dataListRowValues(2)
            Me._AUTHOR = dataListRowValues(3)
            Me._SECURITYUIFOLDER = dataListRowValues(4)
            Me._INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
        End Sub

        Public Property ID() As Guid
            Get
                Return Me._ID
            End Get
            Set(ByVal value As Guid)
                Me._ID = value
            End Set
        End Property
        Private _ID As Guid

        Public Property NAME() As String
            Get
                Return Me._NAME
            End Get
            Set(ByVal value As String)
                Me._NAME = value
            End Set
        End Property
        Private _NAME As String

        Public Property DESCRIPTION() As String
            Get
                Return Me._DESCRIPTION
            End Get
            Set(ByVal value As String)
                Me._DESCRIPTION = value
            End Set
        End Property
        Private _DESCRIPTION As String

        Public Property AUTHOR() As String
            Get
                Return Me._AUTHOR
            End Get
            Set(ByVal value As String)
                Me._AUTHOR = value
            End Set
        End Property
        Private _AUTHOR As String

        Public Property SECURITYUIFOLDER() As String
            Get
                Return Me._SECURITYUIFOLDER
            End Get
            Set(ByVal value As String)
                Me._SECURITYUIFOLDER = value
            End Set
        End Property
        Private _SECURITYUIFOLDER As String

        Public Property INSTALLED() As Boolean
            Get
                Return Me._INSTALLED
            End Get
            Set(ByVal value As Boolean)
                Me._INSTALLED = value
            End Set
        End Property
        Private _INSTALLED As Boolean
    End Class
End Namespace
