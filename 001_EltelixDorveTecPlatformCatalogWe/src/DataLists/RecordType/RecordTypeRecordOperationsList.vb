' Loads the RecordTypeRecordOperations data list for one record and turns each returned string row
' into a RecordTypeRecordOperationsListRow. GetRows(provider, recordID) checks the ID, sets it on
' a request built by CreateRequest and hands off to GetRows(provider, request). That method calls
' DataListServices.GetListRows with the shared factory delegate, which builds one row object per
' result row. This list carries the widest rows of these lists, with both an operation type name
' and an implementation type name.
#If PocketPC Then
Imports StringStream = Eltelix.DorveTec.XmlTypes.StringStream
#End If
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.RecordType
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeRecordOperationsList
        ''' <summary>
        ''' Private so that only the shared API is used.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Spec identifier read by CreateRequest and by the row constructor's validation, keeping
        ''' both on the same list.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' Delegate target that lets GetListRows reach the Friend constructor of the row class.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As RecordTypeRecordOperationsListRow
            Return New RecordTypeRecordOperationsListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RecordTypeRecordOperationsListRow()
            ' An empty or Nothing ID raises ArgumentException before any request exists; a
            ' whitespace ID still proceeds.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Sends a caller-supplied request as is; there is no ContextRecordID check on this path.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypeRecordOperationsListRow()
            Return DataListServices.GetListRows(Of RecordTypeRecordOperationsListRow)(provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Assigned during type initialization, before any GetRows body runs, and reused by all
        ''' calls.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RecordTypeRecordOperationsListRow) = AddressOf CreateListRow
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeRecordOperationsListRow
        ''' <summary>
        ''' Produces a row with default values: Guid.Empty, Nothing strings, False.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            ' Validation comes first, then positional reads up to index 7. Positions 4 and 5 are
            ' two distinct strings, OPERATIONTYPENAME then IMPLEMENTATIONTYPENAME, so swapping
            ' them at the service would go unnoticed here. Position 0 goes through the Guid
            ' converter and position 7 through the Boolean converter. A shorter array throws
            ' IndexOutOfRangeException at the first missing index unless the check stops it
            ' earlier.
            DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.RecordType.RecordTypeRecordOperationsList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._NAME = dataListRowValues(1)
            Me._DESCRIPTION = dataListRowValues(2)
            Me._AUTHOR = dataListRowValues(3)
            Me._OPERATIONTYPENAME = dataListRowValues(4)
            Me._IMPLEMENTATIONTYPENAME = dataListRowValues(5)
            Me._SECURITYUIFOLDER = dataListRowValues(6)
            Me._INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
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

        Public Property OPERATIONTYPENAME() As String
            Get
                Return Me._OPERATIONTYPENAME
            End Get
            Set(ByVal value As String)
                Me._OPERATIONTYPENAME = value
            End Set
        End Property
        Private _OPERATIONTYPENAME As String

        Public Property IMPLEMENTATIONTYPENAME() As String
            Get
                Return Me._IMPLEMENTATIONTYPENAME
            End Get
            Set(ByVal value As String)
                Me._IMPLEMENTATIONTYPENAME = value
            End Set
        End Property
        Private _IMPLEMENTATIONTYPENAME As String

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
