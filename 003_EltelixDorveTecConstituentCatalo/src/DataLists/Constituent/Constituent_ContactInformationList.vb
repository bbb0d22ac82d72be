' Loads contact information rows for one record and turns them into typed objects.
' ContactInformationList is a static entry point: its shared constructor fixes the spec Guid and a
' row factory delegate, and CreateRequest builds a load request for that spec. GetRows fills in
' the context record and optional filter parameters, then passes the request and the delegate to
' DataListServices.GetListRows. Each returned array of strings goes to the Friend constructor of
' ContactInformationListRow, which checks the column count and converts positions to Guid,
' Integer, Boolean and Date. ContactInformationListFilterData supplies four nullable switches as
' named request parameters.
#Region "Imports"
Imports System.CodeDom.Compiler
Imports System.Diagnostics.CodeAnalysis

Imports Eltelix.DorveTec.WebAPI.Surface
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace DataLists.Constituent
#Region "Generated DataList Code"
#Region "ContactInformationList"

    ''' <summary>
    ''' ContactInformationList, call its methods to get data
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ContactInformationList

        ''' <summary>
        ''' Assigned once in the shared constructor and read through SpecId. It selects which
        ''' datalist a request loads and is also handed to the row's column count check.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        ''' <summary>
        ''' Built once and reused by every GetRows call, so no delegate is created per request.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ContactInformationListRow)

        ''' <summary>
        ''' A shared constructor runs before any shared member is first used, so both fields are set
        ''' before SpecId, CreateRequest or GetRows read them.
        ''' </summary>
        Shared Sub New()
            _specId = New Guid("d9e56d35-f717-410a-a70e-2de4dfd064f6")
            _rowFactoryDelegate = AddressOf CreateListRow
        End Sub

        ''' <summary>
        ''' The constructor is private and every other member is Shared, so the class is used only
        ''' through its type name and never instantiated.
        ''' </summary>
        Private Sub New()
        End Sub


        ''' <summary>
        ''' Retrieves the datalist specification id for the ContactInformationList
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Matches the DataListRowFactoryDelegate signature so GetListRows can turn each array of
        ''' strings into a row through the Friend constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ContactInformationListRow
            Return New ContactInformationListRow(rowValues)
        End Function


        ''' <summary>
        ''' Creates a DataListLoadRequest
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            ' The request comes back tied to this list's spec. A caller can add a context record
            ' and parameters to it, then pass it to the request overload of GetRows.
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Executes a ContactInformationList and returns the rows
        ''' </summary>
        ''' <param name="recordID">Record to use as the context of this datalist - Input parameter : IDPARAMETER</param>
        ''' <param name="filter">A single object that contains all the filters to apply to the results returned
        ''' by the ContactInformationList</param>    
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, _
                    ByVal recordID As String, ByVal filter As ContactInformationListFilterData) As ContactInformationListRow()
            ' This check runs before any request is built. Nothing or an empty string fails at
            ' once with an ArgumentException naming recordID, and no service call is made.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            ' The record ID is sent as the request's context, matching the IDPARAMETER input noted
            ' above.
            request.ContextRecordID = recordID
            ' When filter is Nothing, Parameters is left as CreateRequest set it. Otherwise it is
            ' replaced by the filter's item, which is itself Nothing when the filter stored no
            ' value.
            If Not (filter Is Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            ' Ends in the request overload, so both entry points reach the same GetListRows call.
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Executes the ContactInformationList and returns the rows
        ''' </summary>
        ''' <param name="request">A DataListLoadRequest that has been populated with filters, etc.</param>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ContactInformationListRow()
            ' Passing _rowFactoryDelegate is what makes the results ContactInformationListRow
            ' objects. Callers who build their own request come straight here and skip the
            ' recordID check.
            Return DataListServices.GetListRows(Of ContactInformationListRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

#End Region
#Region "ContactInformationListRow"

    ''' <summary>
    ''' One row of the <see cref="ContactInformationList" /> datalist
    ''' </summary>
    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ContactInformationListRow
        ''' <summary>
        ''' Fields in column order, positions 0 through 17. ISPRIMARY and DONOTCONTACT keep the
        ''' returned text, while flags such as ISCONFIDENTIAL are converted to Boolean.
        ''' </summary>
        Private _ID As System.Guid
        Private _CONTACTTYPE As String
        Private _CONTACTTYPECODE As Integer
        ''' <summary>
        ''' Kept as text, not converted to a Guid, so whatever string the service returns is stored
        ''' unchanged.
        ''' </summary>
        Private _VIEWFORMID As String
        Private _CONTACTINFO As String
        Private _TYPE As String
        Private _ISPRIMARY As String
        Private _DONOTCONTACT As String
        Private _ISCONFIDENTIAL As Boolean
        Private _ISFORMER As Boolean
        ''' <summary>
        ''' Both dates are nullable, so a contact can carry no start or no end date.
        ''' </summary>
        Private _STARTDATE As System.Nullable(Of Date)
        Private _ENDDATE As System.Nullable(Of Date)
        Private _ISGEOCODED As Boolean
        Private _PENDINGGEOCODE As Boolean
        Private _INVALIDGEOCODE As Boolean
        Private _MAPCONTEXTID As String
        Private _IMAGEKEY As String
        Private _INVALIDEMAIL As Boolean

        Public Property ID() As System.Guid
            Get
                Return Me._ID
            End Get
            Set(ByVal value As System.Guid)
                Me._ID = value
            End Set
        End Property

        Public Property CONTACTTYPE() As String
            Get
                Return Me._CONTACTTYPE
            End Get
            Set(ByVal value As String)
                Me._CONTACTTYPE = value
            End Set
        End Property

        Public Property CONTACTTYPECODE() As Integer
            Get
                Return Me._CONTACTTYPECODE
            End Get
            Set(ByVal value As Integer)
                Me._CONTACTTYPECODE = value
            End Set
        End Property

        Public Property VIEWFORMID() As String
            Get
                Return Me._VIEWFORMID
            End Get
            Set(ByVal value As String)
                Me._VIEWFORMID = value
            End Set
        End Property

        Public Property CONTACTINFO() As String
            Get
                Return Me._CONTACTINFO
            End Get
            Set(ByVal value As String)
                Me._CONTACTINFO = value
            End Set
        End Property

        Public Property [TYPE]() As String
            Get
                Return Me._TYPE
            End Get
            Set(ByVal value As String)
                Me._TYPE = value
            End Set
        End Property

        Public Property ISPRIMARY() As String
            Get
                Return Me._ISPRIMARY
            End Get
            Set(ByVal value As String)
                Me._ISPRIMARY = value
            End Set
        End Property

        Public Property DONOTCONTACT() As String
            Get
                Return Me._DONOTCONTACT
            End Get
            Set(ByVal value As String)
                Me._DONOTCONTACT = value
            End Set
        End Property

        Public Property ISCONFIDENTIAL() As Boolean
            Get
                Return Me._ISCONFIDENTIAL
            End Get
            Set(ByVal value As Boolean)
                Me._ISCONFIDENTIAL = value
            End Set
        End Property

        Public Property ISFORMER() As Boolean
            Get
                Return Me._ISFORMER
            End Get
            Set(ByVal value As Boolean)
                Me._ISFORMER = value
            End Set
        End Property

        Public Property STARTDATE() As System.Nullable(Of Date)
            Get
                Return Me._STARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me._STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As System.Nullable(Of Date)
            Get
                Return Me._ENDDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me._ENDDATE = value
            End Set
        End Property

        Public Property ISGEOCODED() As Boolean
            Get
                Return Me._ISGEOCODED
            End Get
            Set(ByVal value As Boolean)
                Me._ISGEOCODED = value
            End Set
        End Property

        Public Property PENDINGGEOCODE() As Boolean
            Get
                Return Me._PENDINGGEOCODE
            End Get
            Set(ByVal value As Boolean)
                Me._PENDINGGEOCODE = value
            End Set
        End Property

        Public Property INVALIDGEOCODE() As Boolean
            Get
                Return Me._INVALIDGEOCODE
            End Get
            Set(ByVal value As Boolean)
                Me._INVALIDGEOCODE = value
            End Set
        End Property

        Public Property MAPCONTEXTID() As String
            Get
                Return Me._MAPCONTEXTID
            End Get
            Set(ByVal value As String)
                Me._MAPCONTEXTID = value
            End Set
        End Property

        Public Property IMAGEKEY() As String
            Get
                Return Me._IMAGEKEY
            End Get
            Set(ByVal value As String)
                Me._IMAGEKEY = value
            End Set
        End Property

        Public Property INVALIDEMAIL() As Boolean
            Get
                Return Me._INVALIDEMAIL
            End Get
            Set(ByVal value As Boolean)
                Me._INVALIDEMAIL = value
            End Set
        End Property

        ''' <summary>
        ''' Creates a new ContactInformationListRow to be used as input
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Reads eighteen positions, 0 through 17, while the count check receives 17. Any array
        ''' that passes the check with fewer than 18 entries fails with IndexOutOfRangeException at
        ''' the first missing index.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(17, dataListRowValues, ContactInformationList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._CONTACTTYPE = dataListRowValues(1)
            ' The only Integer column; DataListStringValueToInt does the conversion.
            Me._CONTACTTYPECODE = DataListUtility.DataListStringValueToInt(dataListRowValues(2))
            Me._VIEWFORMID = dataListRowValues(3)
            Me._CONTACTINFO = dataListRowValues(4)
            Me._TYPE = dataListRowValues(5)
            ' Positions 6 and 7 are stored as returned text, unlike the Boolean flags that follow.
            Me._ISPRIMARY = dataListRowValues(6)
            Me._DONOTCONTACT = dataListRowValues(7)
            ' Positions 8, 9, 12, 13, 14 and 17 all go through DataListStringValueToBool.
            Me._ISCONFIDENTIAL = DataListUtility.DataListStringValueToBool(dataListRowValues(8))
            Me._ISFORMER = DataListUtility.DataListStringValueToBool(dataListRowValues(9))
            ' Positions 10 and 11 become nullable dates.
            Me._STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(10))
            Me._ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(11))
            Me._ISGEOCODED = DataListUtility.DataListStringValueToBool(dataListRowValues(12))
            Me._PENDINGGEOCODE = DataListUtility.DataListStringValueToBool(dataListRowValues(13))
            Me._INVALIDGEOCODE = DataListUtility.DataListStringValueToBool(dataListRowValues(14))
            Me._MAPCONTEXTID = dataListRowValues(15)
            Me._IMAGEKEY = dataListRowValues(16)
            Me._INVALIDEMAIL = DataListUtility.DataListStringValueToBool(dataListRowValues(17))
        End Sub

    End Class
#End Region
#Region "ContactInformationListFilterData"

    ''' <summary>
    ''' These filters will be used to filter records displayed in the 
    ''' ContactInformationList.
    ''' </summary>
    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ContactInformationListFilterData
        ''' <summary>
        ''' These initializers mean a new filter excludes former data and includes addresses, email
        ''' and phones. It therefore sends four values rather than an empty item.
        ''' </summary>
        Private _INCLUDEFORMER As System.Nullable(Of Boolean) = False
        Private _INCLUDEADDRESSES As System.Nullable(Of Boolean) = True
        Private _INCLUDEEMAIL As System.Nullable(Of Boolean) = True
        Private _INCLUDEPHONES As System.Nullable(Of Boolean) = True


        ''' <summary>
        '''  "Return only records relating to former data"
        ''' </summary>
        Public Property INCLUDEFORMER() As System.Nullable(Of Boolean)
            Get
                Return Me._INCLUDEFORMER
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me._INCLUDEFORMER = value
            End Set
        End Property

        ''' <summary>
        '''  "Display Addresses in the grid"
        ''' </summary>
        Public Property INCLUDEADDRESSES() As System.Nullable(Of Boolean)
            Get
                Return Me._INCLUDEADDRESSES
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me._INCLUDEADDRESSES = value
            End Set
        End Property

        ''' <summary>
        '''  "Display Email Addresses in the grid"
        ''' </summary>
        Public Property INCLUDEEMAIL() As System.Nullable(Of Boolean)
            Get
                Return Me._INCLUDEEMAIL
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me._INCLUDEEMAIL = value
            End Set
        End Property

        ''' <summary>
        '''  "Display Phones in the grid"
        ''' </summary>
        Public Property INCLUDEPHONES() As System.Nullable(Of Boolean)
            Get
                Return Me._INCLUDEPHONES
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me._INCLUDEPHONES = value
            End Set
        End Property

        ''' <summary>
        ''' With the defaults, the item carries INCLUDEFORMER False, INCLUDEADDRESSES True,
        ''' INCLUDEEMAIL True and INCLUDEPHONES True. Setting a switch to Nothing makes it reach
        ''' SetValueIfNotNull as Nothing instead.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim paramItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim fieldValue As Object = Nothing

            ' A Nullable(Of Boolean) with no value boxes to Nothing, while one holding False boxes
            ' to a real False. Only a cleared switch, not a False one, is offered as Nothing.
            fieldValue = Me.INCLUDEFORMER
            paramItem.SetValueIfNotNull("INCLUDEFORMER", fieldValue)

            fieldValue = Me.INCLUDEADDRESSES
            paramItem.SetValueIfNotNull("INCLUDEADDRESSES", fieldValue)

            fieldValue = Me.INCLUDEEMAIL
            paramItem.SetValueIfNotNull("INCLUDEEMAIL", fieldValue)

            fieldValue = Me.INCLUDEPHONES
            paramItem.SetValueIfNotNull("INCLUDEPHONES", fieldValue)

            ' Returns Nothing when no value was stored; GetRows assigns that Nothing straight to
            ' request.Parameters.
            If paramItem.Values Is Nothing OrElse paramItem.Values.Count = 0 Then
                Return Nothing
            Else
                Return paramItem
            End If
        End Function


    End Class
#End Region

#End Region 'Generated DataLists
End Namespace
