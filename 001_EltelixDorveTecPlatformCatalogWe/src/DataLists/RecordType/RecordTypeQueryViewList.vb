' Requests the RecordTypeQueryView data list for a single record and converts its string rows into
' RecordTypeQueryViewListRow objects. The ID-based GetRows guards its argument, creates a request
' via CreateRequest, attaches the ID as ContextRecordID and calls the request-based overload. That
' overload gives DataListServices.GetListRows the request and a cached delegate to CreateListRow,
' which invokes the row constructor per row. Both the request and the per-row check use SpecId.
#If PocketPC Then
Imports StringStream = Eltelix.DorveTec.XmlTypes.StringStream
#End If
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.RecordType
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeQueryViewList
        ''' <summary>
        ''' No instances; the class only groups shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Holds the spec identifier returned by SpecId and used in both the request and the row
        ''' check.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' Bridges GetListRows to the Friend constructor of the row type via
        ''' DataListRowFactoryDelegate.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As RecordTypeQueryViewListRow
            Return New RecordTypeQueryViewListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RecordTypeQueryViewListRow()
            ' Throws for Nothing or an empty string so the request never goes out without a
            ' context record; whitespace is not caught.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' For callers that customize the request; ContextRecordID is whatever the caller set, and
        ''' nothing here verifies it.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypeQueryViewListRow()
            Return DataListServices.GetListRows(Of RecordTypeQueryViewListRow)(provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Set once at type initialization and shared by every call.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RecordTypeQueryViewListRow) = AddressOf CreateListRow
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeQueryViewListRow
        ''' <summary>
        ''' Default row with ID Guid.Empty, string properties Nothing and INSTALLED False.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            ' The check runs before indexing. Mapping by position: 0 to ID through the Guid
            ' converter, 1 to 3 to NAME, DESCRIPTION and AUTHOR, 4 to OBJECTTYPENAME, 5 to
            ' SECURITYUIFOLDER, and 6 to INSTALLED through the Boolean converter. An array ending
            ' before index 6 would throw IndexOutOfRangeException at the missing position if the
            ' check lets it through.
            DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.RecordType.RecordTypeQueryViewList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._NAME = dataListRowValues(1)
            Me._DESCRIPTION = dataListRowValues(2)
            Me._AUTHOR = dataListRowValues(3)
            Me._OBJECTTYPENAME = dataListRowValues(4)
            Me._SECURITYUIFOLDER = dataListRowValues(5)
            Me._INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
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

        Public Property OBJECTTYPENAME() As String
            Get
                Return Me._OBJECTTYPENAME
            End Get
            Set(ByVal value As String)
                Me._OBJECTTYPENAME = value
            End Set
        End Property
        Private _OBJECTTYPENAME As String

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
