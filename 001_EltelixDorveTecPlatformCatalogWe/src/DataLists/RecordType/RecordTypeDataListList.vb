' Fetches the rows of the RecordTypeDataList data list for one record from the web service and
' turns each row of string values into a typed RecordTypeDataListListRow. GetRows with a record ID
' builds a request through CreateRequest, stamps the ID on it and hands it to the request
' overload. That overload passes the request and a shared row factory to
' DataListServices.GetListRows, which calls CreateListRow for each returned row. SpecId ties the
' request and the row's column check to the same list spec.
#If PocketPC Then
Imports StringStream = Eltelix.DorveTec.XmlTypes.StringStream
#End If
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.RecordType
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Partial Public NotInheritable Class RecordTypeDataListList
        ''' <summary>
        ''' Private, so the class is only ever used through its shared members and no instance can
        ''' be created; being Partial, it can still gain members from another part.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Backs SpecId. CreateRequest and the row constructor's column check both read it, so a
        ''' request and the rows built from its answer name the same spec.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' Matches DataListRowFactoryDelegate, so GetListRows can build rows through the row type's
        ''' Friend constructor without seeing that type itself.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As RecordTypeDataListListRow
            Return New RecordTypeDataListListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RecordTypeDataListListRow()
            ' Nothing and "" both throw here, before any request is built. A whitespace ID such as
            ' " " is not rejected and reaches the service as given.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Accepts a request the caller may have changed after CreateRequest. No ContextRecordID
        ''' check is made here, so a caller building its own request must set that ID itself.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypeDataListListRow()
            Return DataListServices.GetListRows(Of RecordTypeDataListListRow)(provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' The shared initializer runs when the class is first used, before any GetRows body can
        ''' read the field, so every call passes GetListRows the same delegate instance.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RecordTypeDataListListRow) = AddressOf CreateListRow
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeDataListListRow
        ''' <summary>
        ''' Leaves ID as Guid.Empty, the strings as Nothing and INSTALLED as False until they are
        ''' set through the properties.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            ' The check runs before any index is read. Values are then taken by position, so the
            ' service's column order must match these assignments. Position 0 goes through the
            ' Guid converter, position 6 through the Boolean converter, and 1 to 5 are stored
            ' unchanged. An array whose last index is below 6 would throw IndexOutOfRangeException
            ' at the first missing position unless the check has already rejected it.
            DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.RecordType.RecordTypeDataListList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._NAME = dataListRowValues(1)
            Me._DESCRIPTION = dataListRowValues(2)
            Me._AUTHOR = dataListRowValues(3)
            Me._IMPLEMENTATIONTYPENAME = dataListRowValues(4)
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
