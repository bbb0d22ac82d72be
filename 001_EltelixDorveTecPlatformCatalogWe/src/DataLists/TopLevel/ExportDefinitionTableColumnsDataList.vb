' Fetches a server data list that takes no filter, picked out by a fixed spec Guid, and maps each
' returned row onto an ExportDefinitionTableColumnsDataListRow. GetRows(provider) builds the
' request through CreateRequest and passes it to the overload that calls
' DataListServices.GetListRows. That call gets the shared factory delegate, which reaches the
' Friend row constructor. Unlike the other lists in this document, these rows have no ID column,
' so position 0 holds the column name.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebApi.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI


Namespace DataLists.TopLevel

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ExportDefinitionTableColumnsDataList
        Private Shared ReadOnly _specId As Guid = New Guid("a33b5508-ca1b-4a6a-b051-df10a2d36d12")
        ''' <summary>
        ''' Shared delegate to CreateListRow; GetListRows uses it to build each row through the
        ''' Friend constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ExportDefinitionTableColumnsDataListRow) = AddressOf CreateListRow

        Private Sub New()
            'Constructor should not be Public to disallow instantiating this class.
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Private Shared Function CreateListRow(ByVal rowValues() As String) As ExportDefinitionTableColumnsDataListRow
            Return New ExportDefinitionTableColumnsDataListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Sends the request exactly as CreateRequest built it. Use the two-argument overload to
        ''' change the request first.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As ExportDefinitionTableColumnsDataListRow()
            Dim request As DataListLoadRequest = CreateRequest(provider)
            Return ExportDefinitionTableColumnsDataList.GetRows(provider, request)
        End Function

        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ExportDefinitionTableColumnsDataListRow()
            Return DataListServices.GetListRows(Of ExportDefinitionTableColumnsDataListRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class 'ExportDefinitionTableColumnsDataList


    ''' <summary>
    ''' Marked Serializable like the other row types. Its fields default to Nothing and False until
    ''' set.
    ''' </summary>
    <Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ExportDefinitionTableColumnsDataListRow

        Private _COLUMNNAME As String

        Private _DATATYPE As String

        Private _HIDDEN As Boolean

        Private _CURRENCYIDCOLUMN As String

        Public Property COLUMNNAME() As String
            Get
                Return Me._COLUMNNAME
            End Get
            Set(ByVal value As String)
                Me._COLUMNNAME = value
            End Set
        End Property

        Public Property DATATYPE() As String
            Get
                Return Me._DATATYPE
            End Get
            Set(ByVal value As String)
                Me._DATATYPE = value
            End Set
        End Property

        Public Property HIDDEN() As Boolean
            Get
                Return Me._HIDDEN
            End Get
            Set(ByVal value As Boolean)
                Me._HIDDEN = value
            End Set
        End Property

        Public Property CURRENCYIDCOLUMN() As String
            Get
                Return Me._CURRENCYIDCOLUMN
            End Get
            Set(ByVal value As String)
                Me._CURRENCYIDCOLUMN = value
            End Set
        End Property

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Reads positions 0 to 3: the column name and data type as strings, HIDDEN through the
        ''' Boolean converter, and the currency column as a string. The array needs at least four
        ''' entries, or IndexOutOfRangeException is thrown. The check run first is given 3 and the
        ''' spec Guid.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New()
            DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, ExportDefinitionTableColumnsDataList.SpecId)
            Me._COLUMNNAME = dataListRowValues(0)
            Me._DATATYPE = dataListRowValues(1)
            Me._HIDDEN = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
            Me._CURRENCYIDCOLUMN = dataListRowValues(3)
        End Sub

    End Class 'ExportDefinitionTableColumnsDataListRow

End Namespace
