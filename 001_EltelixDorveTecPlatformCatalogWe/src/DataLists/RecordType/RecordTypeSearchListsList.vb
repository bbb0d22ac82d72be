' Retrieves the RecordTypeSearchLists data list for one record and maps each string row to a
' RecordTypeSearchListsListRow. GetRows with a record ID validates it, sets ContextRecordID on a
' request from CreateRequest and calls the request-based GetRows. That method passes
' DataListServices.GetListRows the cached factory delegate, which builds each row through the
' Friend constructor. Unlike the other lists in this folder, the installed flag is not the final
' column: an image key follows it.
#If PocketPC Then
Imports StringStream = Eltelix.DorveTec.XmlTypes.StringStream
#End If
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.RecordType
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeSearchListsList
        ''' <summary>
        ''' Only shared members are meant to be used, so construction is blocked.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Shared spec identifier, read when building the request and when validating rows.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' Adapts the Friend constructor to DataListRowFactoryDelegate for GetListRows.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As RecordTypeSearchListsListRow
            Return New RecordTypeSearchListsListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RecordTypeSearchListsListRow()
            ' Null or empty IDs throw ArgumentException here; IDs of spaces are not filtered.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Forwards the caller's request without checking its ContextRecordID.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypeSearchListsListRow()
            Return DataListServices.GetListRows(Of RecordTypeSearchListsListRow)(provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Initialized with the type and reused by every fetch.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RecordTypeSearchListsListRow) = AddressOf CreateListRow
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeSearchListsListRow
        ''' <summary>
        ''' Defaults: Guid.Empty ID, Nothing strings, INSTALLED False.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            ' The check runs first, then values are read by fixed positions. Position 6 is
            ' converted to INSTALLED and position 7, after it, becomes IMAGEKEY. Code ported from
            ' a list where INSTALLED is last must not assume that order here. A seven-element
            ' array would throw IndexOutOfRangeException at index 7 unless the check has already
            ' failed it.
            DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.RecordType.RecordTypeSearchListsList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._NAME = dataListRowValues(1)
            Me._DESCRIPTION = dataListRowValues(2)
            Me._AUTHOR = dataListRowValues(3)
            Me._IMPLEMENTATIONTYPENAME = dataListRowValues(4)
            Me._SECURITYUIFOLDER = dataListRowValues(5)
            Me._INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
            Me._IMAGEKEY = dataListRowValues(7)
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

        Public Property IMAGEKEY() As String
            Get
                Return Me._IMAGEKEY
            End Get
            Set(ByVal value As String)
                Me._IMAGEKEY = value
            End Set
        End Property
        Private _IMAGEKEY As String
    End Class
End Namespace
