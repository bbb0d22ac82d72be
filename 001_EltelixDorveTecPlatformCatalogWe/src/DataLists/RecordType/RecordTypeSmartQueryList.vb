' Requests the RecordTypeSmartQuery data list for one record and builds a
' RecordTypeSmartQueryListRow from each string row returned. GetRows with an ID validates it,
' attaches it to a request from CreateRequest and calls the request overload. That overload runs
' DataListServices.GetListRows with the shared factory delegate. Unlike the other row types here,
' this row class is Partial and not NotInheritable, so it can be extended elsewhere or subclassed.
#If PocketPC Then
Imports StringStream = Eltelix.DorveTec.XmlTypes.StringStream
#End If
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.RecordType
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeSmartQueryList
        ''' <summary>
        ''' Construction is blocked; only the shared members are used.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Spec identifier read by CreateRequest and by each row's column check.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' Target of the factory delegate; it forwards values to the Friend row constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As RecordTypeSmartQueryListRow
            Return New RecordTypeSmartQueryListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RecordTypeSmartQueryListRow()
            ' Empty or Nothing IDs fail fast with ArgumentException; whitespace IDs continue to
            ' the service.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Forwards a caller-built request without checking it.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypeSmartQueryListRow()
            Return DataListServices.GetListRows(Of RecordTypeSmartQueryListRow)(provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Initialized once with the type, so both overloads see it set.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RecordTypeSmartQueryListRow) = AddressOf CreateListRow
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Partial Public Class RecordTypeSmartQueryListRow
        ''' <summary>
        ''' Default row: Guid.Empty, Nothing strings, INSTALLED False; also the base constructor any
        ''' subclass would chain to.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            ' Validation happens before any read. Positions 0 and 5 are converted to Guid and
            ' Boolean, and 1 to 4 are stored as strings in order. An array too short for index 5
            ' would throw IndexOutOfRangeException at the missing position unless the check has
            ' already failed it.
            DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.RecordType.RecordTypeSmartQueryList.SpecId)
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
