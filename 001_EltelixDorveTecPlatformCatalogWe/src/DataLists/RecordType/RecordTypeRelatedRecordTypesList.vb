' Fetches the RecordTypeRelatedRecordTypes data list for one record and wraps each returned string
' row as a RecordTypeRelatedRecordTypesListRow. A record ID given to GetRows is checked, placed on
' a request from CreateRequest and passed to the request overload. That overload lets
' DataListServices.GetListRows drive the per-row factory. Its rows are the narrowest here: an ID,
' a name and a base table name, with no INSTALLED flag.
#If PocketPC Then
Imports StringStream = Eltelix.DorveTec.XmlTypes.StringStream
#End If
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.RecordType
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeRelatedRecordTypesList
        ''' <summary>
        ''' Prevents instantiation; all access is through shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Spec identifier used for the request and for checking each row.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' Factory handed to GetListRows through the shared delegate; it forwards to the Friend
        ''' constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As RecordTypeRelatedRecordTypesListRow
            Return New RecordTypeRelatedRecordTypesListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RecordTypeRelatedRecordTypesListRow()
            ' Rejects Nothing and "" before building a request; " " is allowed through.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Performs no validation of its own on the request it forwards.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypeRelatedRecordTypesListRow()
            Return DataListServices.GetListRows(Of RecordTypeRelatedRecordTypesListRow)(provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Built once at type initialization and shared by every GetRows call.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RecordTypeRelatedRecordTypesListRow) = AddressOf CreateListRow
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeRelatedRecordTypesListRow
        ''' <summary>
        ''' Leaves ID as Guid.Empty and NAME and BASETABLENAME as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            ' Checked before reading. Only index 0 is converted, to a Guid; indexes 1 and 2 are
            ' copied as strings. An array with fewer than three elements would throw
            ' IndexOutOfRangeException at the first missing index unless the check rejects it.
            DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.RecordType.RecordTypeRelatedRecordTypesList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._NAME = dataListRowValues(1)
            Me._BASETABLENAME = dataListRowValues(2)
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

        Public Property BASETABLENAME() As String
            Get
                Return Me._BASETABLENAME
            End Get
            Set(ByVal value As String)
                Me._BASETABLENAME = value
            End Set
        End Property
        Private _BASETABLENAME As String
    End Class
End Namespace
