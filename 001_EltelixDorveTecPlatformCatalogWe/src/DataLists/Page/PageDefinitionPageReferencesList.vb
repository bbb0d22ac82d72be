#Region "Option Statements"

Option Explicit On
Option Strict On

#End Region

#Region "Imports Statements"

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region

Namespace DataLists.Page

#Region "Data List Class"

    ''' <summary>
    ''' Shared-only wrapper for the page references data list. It takes no filter; only the context
    ''' record id shapes the request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class PageDefinitionPageReferencesList

#Region "Private Class Members"

        Private Shared ReadOnly _specId As Guid
        ''' <summary>
        ''' Created once and reused to turn each raw string array into a row.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of PageDefinitionPageReferencesListRow)

#End Region

#Region "Constructors"

        ''' <remarks>This type has only shared members and should not be instantiated.</remarks>
        Private Sub New()
        End Sub

#End Region

#Region "Shared Constructor"

        ''' <summary>
        ''' Runs once before first use, so the spec id and factory are set before any request is
        ''' built.
        ''' </summary>
        Shared Sub New()

            _specId = New Guid("d5d56903-05da-4b9f-bd5e-1eec4be80a92")
            _rowFactoryDelegate = AddressOf CreateListRow

        End Sub

#End Region

#Region "Internal Methods (Row Factory Delegate)"

        ''' <summary>
        ''' Translates raw data list load call results into an array of <see cref="PageDefinitionPageReferencesListRow" />.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues() As String) As PageDefinitionPageReferencesListRow
            Return New PageDefinitionPageReferencesListRow(rowValues)
        End Function

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Gets the Data List Spec Id for this type.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

#End Region

#Region "Public Methods (Create Request)"

        ''' <summary>
        ''' Constructs and configures a <see cref="DataListLoadRequest" /> that can be used to invoke the associated data list via the overloaded its <see cref="GetRows" /> methods.
        ''' </summary>
        ''' <param name="provider">The <see cref="DorveTecWebServiceProvider" /> instance to be used to access DorveTec Web Services for row retrieval.</param>
        ''' <returns>A new <see cref="DataListLoadRequest" /> instance.</returns>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecID)
        End Function

#End Region

#Region "Public Methods (Get Rows)"

        ''' <summary>
        ''' Loads rows from this data list.
        ''' </summary>
        ''' <param name="provider">The <see cref="DorveTecWebServiceProvider" /> instance to be used to access DorveTec Web Services for row retrieval.</param>
        ''' <param name="recordID">The record id.</param>
        ''' <returns>An array of <see cref="PageDefinitionPageReferencesListRow" /> representing the data list rows retrieved.</returns>
        Public Shared Function [GetRows](ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As PageDefinitionPageReferencesListRow()

            ' Null and empty ids both throw before a request is created.
            If (String.IsNullOrEmpty(recordID)) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim request As DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID

            Return GetRows(provider, request)

        End Function

        ''' <summary>
        ''' Loads rows from this data list.
        ''' </summary>
        ''' <param name="provider">The <see cref="DorveTecWebServiceProvider" /> instance to be used to access DorveTec Web Services for row retrieval.</param>
        ''' <param name="request">The <see cref="DataListLoadRequest" /> object received from the collection.</param>
        ''' <returns>An array of <see cref="PageDefinitionPageReferencesListRow" /> representing the data list rows retrieved.</returns>
        Public Shared Function [GetRows](ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As PageDefinitionPageReferencesListRow()
            ' No recordID check in this overload; a caller-built request must already carry the
            ' ContextRecordID.
            Return DataListServices.GetListRows(Of PageDefinitionPageReferencesListRow)(provider, _rowFactoryDelegate, request)
        End Function

#End Region

    End Class

#End Region

#Region "Data List Row Class"

    ''' <summary>
    ''' One page reference row. The parameterless constructor leaves ID empty and every string
    ''' Nothing.
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class PageDefinitionPageReferencesListRow

#Region "Data Properties"

        Public Property ID As Guid
        Public Property NAME As String
        Public Property DESCRIPTION As String
        Public Property RECORDTYPE As String
        Public Property IMAGEKEY As String

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Reads indexes 0 through 4, five values, while the count check is given 4, the last index
        ''' read. Each index matches one server column in order.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)

            ' Validate the column count and throw if it does not match expectations
            DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, PageDefinitionPageReferencesList.SpecId)

            Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me.NAME = dataListRowValues(1)
            Me.DESCRIPTION = dataListRowValues(2)
            Me.RECORDTYPE = dataListRowValues(3)
            Me.IMAGEKEY = dataListRowValues(4)

        End Sub

#End Region

    End Class

#End Region

End Namespace
