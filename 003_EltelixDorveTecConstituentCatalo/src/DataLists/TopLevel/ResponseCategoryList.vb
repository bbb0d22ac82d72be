' Loads response categories through the data list service and maps each row into a
' ResponseCategoryListRow with an ID, name, sort method and active flag. GetRows creates a request
' for the fixed spec ID and, when given a ResponseCategoryListFilterData, takes the request
' parameters from its BuildDataFormItemForFilter. It then hands the request and the shared row
' factory to DataListServices.GetListRows, which calls the Friend constructor once per returned
' string array.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
	''' <summary>
	''' List of Response categories, used in Response Categories smart part
	''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ResponseCategoryList
        Private Shared ReadOnly _specId As New Guid("637a60ca-d488-414f-8f1c-e76d214ae440")

        ''' <summary>
        ''' The generic loader needs this delegate to call the row constructor that takes a string
        ''' array.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ResponseCategoryListRow) = AddressOf CreateListRow

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Private Shared Function CreateListRow(rowValues As String()) As ResponseCategoryListRow
            Return New ResponseCategoryListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' A Nothing filter sends the request unchanged. Otherwise Parameters is overwritten with
        ''' whatever the filter builds.
        ''' </summary>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, filter As ResponseCategoryListFilterData) As ResponseCategoryListRow()
            Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Callers can pass a request from CreateRequest after adjusting it themselves.
        ''' </summary>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataListLoadRequest) As ResponseCategoryListRow()
            Return DataListServices.GetListRows(Of ResponseCategoryListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ResponseCategoryListRow
        Private _ID As Guid
		Private _NAME As String
		Private _SORTMETHOD As String
		Private _ISACTIVE As Boolean


        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(value As Guid)
                _ID = value
            End Set
        End Property
		Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(value As String)
                _NAME = value
            End Set
        End Property
		Public Property SORTMETHOD() As String
            Get
                Return _SORTMETHOD
            End Get
            Set(value As String)
                _SORTMETHOD = value
            End Set
        End Property
		Public Property ISACTIVE() As Boolean
            Get
                Return _ISACTIVE
            End Get
            Set(value As Boolean)
                _ISACTIVE = value
            End Set
        End Property

        ''' <summary>
        ''' A row built this way has ID as Guid.Empty, NAME and SORTMETHOD as Nothing and ISACTIVE
        ''' False.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The 3 matches the highest index read, which is four values. Only index 0 (Guid) and
        ''' index 3 (Boolean) are converted. Indexes 1 and 2 are both text, so a swap of those
        ''' columns would go unnoticed.
        ''' </summary>
        Friend Sub New(dataListRowValues As String())
            Call DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, ResponseCategoryList.SpecId)
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_NAME = dataListRowValues(1)
			_SORTMETHOD = dataListRowValues(2)
			_ISACTIVE = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
        End Sub
    End Class
End Namespace
