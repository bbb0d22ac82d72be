' Fetches the list of fields that name formatting can select and maps each row into a
' NameFormatFieldListRow holding an ID and display text. This list takes no filter.
' GetRows(provider) creates the request for the fixed spec ID and passes it, with the shared row
' factory, to DataListServices.GetListRows, which calls the Friend row constructor for each
' returned string array.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
	''' <summary>
	''' This list selected fields in naming
	''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class NameFormatFieldList
        Private Shared ReadOnly _specId As New Guid("d28f6be8-8475-4132-b93b-942bc5ba5714")

        ''' <summary>
        ''' The delegate wraps CreateListRow so the generic loader can call the Friend constructor
        ''' that takes the raw values.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of NameFormatFieldListRow) = AddressOf CreateListRow

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Private Shared Function CreateListRow(rowValues As String()) As NameFormatFieldListRow
            Return New NameFormatFieldListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' No parameters are set, so the request goes out exactly as CreateRequest built it.
        ''' </summary>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider) As NameFormatFieldListRow()
            Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            Return GetRows(provider, request)
        End Function

        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataListLoadRequest) As NameFormatFieldListRow()
            Return DataListServices.GetListRows(Of NameFormatFieldListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class NameFormatFieldListRow
        Private _ID As Guid
		Private _DISPLAY As String


        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(value As Guid)
                _ID = value
            End Set
        End Property
		Public Property DISPLAY() As String
            Get
                Return _DISPLAY
            End Get
            Set(value As String)
                _DISPLAY = value
            End Set
        End Property

        ''' <summary>
        ''' A row built this way has ID as Guid.Empty and DISPLAY as Nothing.
        ''' </summary>
        Public Sub New()
        End Sub

        Friend Sub New(dataListRowValues As String())
            ' Two values are read: index 0 as a Guid and index 1 as text. The 1 passed to the
            ' check matches that highest index.
            Call DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, NameFormatFieldList.SpecId)
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_DISPLAY = dataListRowValues(1)
        End Sub
    End Class
End Namespace
