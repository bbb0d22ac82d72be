' Retrieves the RecordTypePages data list for one record and builds a RecordTypePagesListRow from
' each returned string array. A caller passes a record ID to GetRows, which checks it, sets it as
' ContextRecordID on a request from CreateRequest, and delegates to the request-based GetRows.
' DataListServices.GetListRows runs the request and feeds each row to CreateListRow through the
' shared factory delegate. The row constructor validates against SpecId and fills its fields by
' column position.
#If PocketPC Then
Imports StringStream = Eltelix.DorveTec.XmlTypes.StringStream
#End If
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.RecordType
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypePagesList
        ''' <summary>
        ''' Blocks construction; every member is shared.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' The one spec identifier this class uses, read both when a request is created and when
        ''' each row is validated.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' Factory target for GetListRows; it only forwards the values to the Friend row
        ''' constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As RecordTypePagesListRow
            Return New RecordTypePagesListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RecordTypePagesListRow()
            ' Stops Nothing or "" before any network work; a value like " " is passed on
            ' unchanged.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Lets callers supply a prepared request; unlike the ID overload it performs no argument
        ''' check.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypePagesListRow()
            Return DataListServices.GetListRows(Of RecordTypePagesListRow)(provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Initialized with the type, so it is already set when either GetRows overload runs.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RecordTypePagesListRow) = AddressOf CreateListRow
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypePagesListRow
        ''' <summary>
        ''' A hand-built row starts with Guid.Empty, Nothing strings and INSTALLED False.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            ' Checked first, then read strictly by position. In this list position 4 is IMAGEKEY
            ' rather than a folder name, and position 5 becomes INSTALLED through the Boolean
            ' converter. Reordering the service's columns would silently put values into the wrong
            ' string properties, since 1 to 4 are copied without conversion.
            DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.RecordType.RecordTypePagesList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._NAME = dataListRowValues(1)
            Me._DESCRIPTION = dataListRowValues(2)
            Me._AUTHOR = dataListRowValues(3)
            Me._IMAGEKEY = dataListRowValues(4)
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

        Public Property IMAGEKEY() As String
            Get
                Return Me._IMAGEKEY
            End Get
            Set(ByVal value As String)
                Me._IMAGEKEY = value
            End Set
        End Property
        Private _IMAGEKEY As String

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
