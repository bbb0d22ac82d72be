' Fetches the list of constituent merge processes, each with an id, a name and a description.
' GetRows with only a provider builds a default request through CreateRequest and forwards it to
' the overload that gives the shared row factory to DataListServices.GetListRows. The factory
' calls the Friend row constructor on each string row, which maps columns by position.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentMergeProcessList

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Sent with every request from this class and passed to the column check of each parsed
        ''' row.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("{20618c26-d54e-4b62-87bf-8821574a9457}")
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property


        ''' <summary>
        ''' Built once and reused, so every GetRows call parses rows through the same constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentMergeProcessListRow) = New DataListRowFactoryDelegate(Of ConstituentMergeProcessListRow)(AddressOf CreateListRow)
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentMergeProcessListRow
            Return New ConstituentMergeProcessListRow(rowValues)
        End Function


        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' This list has no filter type, so this overload never sets Parameters. To send
        ''' parameters, call CreateRequest, set them, and pass the request to the other overload.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As ConstituentMergeProcessListRow()
            Dim request As DataListLoadRequest = CreateRequest(provider)
            Return GetRows(provider, request)
        End Function


        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentMergeProcessListRow()
            Return DataListServices.GetListRows(Of ConstituentMergeProcessListRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentMergeProcessListRow
        'All private members.
        Private _ID As Guid
        Private _NAME As String
        Private _DESCRIPTION As String

        ''' <summary>
        ''' Id of the process
        ''' </summary>
        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As Guid)
                _ID = value
            End Set
        End Property

        ''' <summary>
        ''' Name of the process
        ''' </summary>
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        ''' <summary>
        ''' Description of the process
        ''' </summary>
        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property



        Public Sub New()
        End Sub


        ''' <summary>
        ''' This constructor helps when we need to load a business object from a flat row of 
        ''' datalist output.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())

            ' Called before any index is read, with this list's SpecId, so a mismatch is reported
            ' against this list.
            DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, ConstituentMergeProcessList.SpecId)

            ' Column 0 becomes the GUID id through DataListStringValueToGuid, and columns 1 and 2
            ' are copied as strings.
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _NAME = dataListRowValues(1)
            _DESCRIPTION = dataListRowValues(2)
        End Sub


    End Class

End Namespace
