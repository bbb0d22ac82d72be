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
    ''' Shared-only wrapper for the task references data list. It takes no filter; only the context
    ''' record id is sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class PageDefinitionTaskReferencesList

#Region "Private Class Members"

        Private Shared ReadOnly _specId As Guid
        ''' <summary>
        ''' Created once in the shared constructor and reused for every load.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of PageDefinitionTaskReferencesListRow)

#End Region

#Region "Constructors"

        ''' <remarks>This type has only shared members and should not be instantiated.</remarks>
        Private Sub New()
        End Sub

#End Region

#Region "Shared Constructor"

        ''' <summary>
        ''' Runs once before any shared member is used, so the spec id and factory are always set
        ''' first.
        ''' </summary>
        Shared Sub New()

            _specId = New Guid("356f301e-4a6d-4784-8c92-206397ae5a77")
            _rowFactoryDelegate = AddressOf CreateListRow

        End Sub

#End Region

#Region "Internal Methods (Row Factory Delegate)"

        ''' <summary>
        ''' Translates raw data list load call results into an array of <see cref="PageDefinitionTaskReferencesListRow" />.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues() As String) As PageDefinitionTaskReferencesListRow
            Return New PageDefinitionTaskReferencesListRow(rowValues)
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
        ''' <returns>An array of <see cref="PageDefinitionTaskReferencesListRow" /> representing the data list rows retrieved.</returns>
        Public Shared Function [GetRows](ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As PageDefinitionTaskReferencesListRow()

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
        ''' <returns>An array of <see cref="PageDefinitionTaskReferencesListRow" /> representing the data list rows retrieved.</returns>
        Public Shared Function [GetRows](ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As PageDefinitionTaskReferencesListRow()
            ' This overload skips the recordID check; the caller's request must already carry the
            ' ContextRecordID.
            Return DataListServices.GetListRows(Of PageDefinitionTaskReferencesListRow)(provider, _rowFactoryDelegate, request)
        End Function

#End Region

    End Class

#End Region

End Namespace
