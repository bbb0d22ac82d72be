' Loads the RecordTypeSmartField data list for one record and converts each string row into a
' RecordTypeSmartFieldListRow. The ID overload of GetRows guards its argument, builds a request
' via CreateRequest with ContextRecordID set, and delegates to the request overload. That overload
' has DataListServices.GetListRows call the shared factory once per row. In this list the folder
' column is SMARTFIELDFOLDER rather than a security folder.
#If PocketPC Then
Imports StringStream = Eltelix.DorveTec.XmlTypes.StringStream
#End If
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.RecordType
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeSmartFieldList
        ''' <summary>
        ''' Private constructor; the class exposes only shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Spec identifier used by both CreateRequest and the per-row validation.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' Passed to GetListRows through the delegate field so rows can be built via the Friend
        ''' constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As RecordTypeSmartFieldListRow
            Return New RecordTypeSmartFieldListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RecordTypeSmartFieldListRow()
            ' Nothing or "" throws before a request is created; whitespace passes.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Sends the given request unchanged; no check on ContextRecordID happens here.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypeSmartFieldListRow()
            Return DataListServices.GetListRows(Of RecordTypeSmartFieldListRow)(provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Created during type initialization and shared by all calls.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RecordTypeSmartFieldListRow) = AddressOf CreateListRow
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypeSmartFieldListRow
        ''' <summary>
        ''' Starts with Guid.Empty, Nothing strings and INSTALLED False.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            ' Validated before indexing. Index 0 goes through the Guid converter, indexes 1 to 4
            ' are copied as strings with SMARTFIELDFOLDER at 4, and index 5 goes through the
            ' Boolean converter. An array ending before index 5 throws IndexOutOfRangeException at
            ' the first gap if the check allows it through.
            DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.RecordType.RecordTypeSmartFieldList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._NAME = dataListRowValues(1)
            Me._DESCRIPTION = dataListRowValues(2)
            Me._AUTHOR = dataListRowValues(3)
            Me._SMARTFIELDFOLDER = dataListRowValues(4)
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

        Public Property SMARTFIELDFOLDER() As String
            Get
                Return Me._SMARTFIELDFOLDER
            End Get
            Set(ByVal value As String)
                Me._SMARTFIELDFOLDER = value
            End Set
        End Property
        Private _SMARTFIELDFOLDER As String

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
