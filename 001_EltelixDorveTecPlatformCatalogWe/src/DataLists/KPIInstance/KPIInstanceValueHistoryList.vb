#Region "Option Statements"

Option Explicit On
Option Strict On

#End Region

#Region "Imports Statements"

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace DataLists.KPIInstance

#Region "Data List Class"

    ''' <summary>
    ''' Shared-only wrapper for the value history data list, addressed by the spec id set below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class KPIInstanceValueHistoryList

#Region "Private Class Members"

        Private Shared ReadOnly _specId As Guid
        ''' <summary>
        ''' One delegate, created in the shared constructor, serves every load.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of KPIInstanceValueHistoryListRow)

#End Region

#Region "Constructors"

        ''' <remarks>This type has only shared members and should not be instantiated.</remarks>
        Private Sub New()
        End Sub

#End Region

#Region "Shared Constructor"

        ''' <summary>
        ''' Runs once before any shared member is used, so CreateRequest and GetRows always see a
        ''' set spec id and factory.
        ''' </summary>
        Shared Sub New()

            _specId = New Guid("151d64de-f31b-4c41-af16-9ce9e500587b")
            _rowFactoryDelegate = AddressOf CreateListRow

        End Sub

#End Region

#Region "Internal Methods (Row Factory Delegate)"

        ''' <summary>
        ''' Translates raw data list load call results into an array of <see cref="KPIInstanceValueHistoryListRow" />.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues() As String) As KPIInstanceValueHistoryListRow
            Return New KPIInstanceValueHistoryListRow(rowValues)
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
        ''' <param name="filter">filter parameter</param>
        ''' <returns>An array of <see cref="KPIInstanceValueHistoryListRow" /> representing the data list rows retrieved.</returns>
        Public Shared Function [GetRows](ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As KPIInstanceValueHistoryListFilterData) As KPIInstanceValueHistoryListRow()
            ' Rejects null and empty ids before any request is built.
            If (String.IsNullOrEmpty(recordID)) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim request As DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID

            ' A filter with neither date set builds Nothing, so Parameters is then set to Nothing.
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If

            Return GetRows(provider, request)

        End Function

        ''' <summary>
        ''' Loads rows from this data list.
        ''' </summary>
        ''' <param name="provider">The <see cref="DorveTecWebServiceProvider" /> instance to be used to access DorveTec Web Services for row retrieval.</param>
        ''' <param name="request">The <see cref="DataListLoadRequest" /> object received from the collection.</param>
        ''' <returns>An array of <see cref="KPIInstanceValueHistoryListRow" /> representing the data list rows retrieved.</returns>
        Public Shared Function [GetRows](ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As KPIInstanceValueHistoryListRow()
            ' No recordID check here; the caller's request must carry the ContextRecordID itself.
            Return DataListServices.GetListRows(Of KPIInstanceValueHistoryListRow)(provider, _rowFactoryDelegate, request)
        End Function

#End Region

    End Class

#End Region

#Region "Data List Row Class"

    ''' <summary>
    ''' One value history row: a nullable date and a decimal.
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class KPIInstanceValueHistoryListRow

#Region "Public Properties"

        Public Property ASOFDATE As System.Nullable(Of DateTime)
        Public Property VALUE As Decimal

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Reads indexes 0 and 1, two values, while the count check is given 1, the last index
        ''' read.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)

            ' Validate the column count and throw if it does not match expectations
            DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, KPIInstanceValueHistoryList.SpecId)

            Me.ASOFDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(0))
            Me.VALUE = DataListUtility.DataListStringValueToDec(dataListRowValues(1))

        End Sub

#End Region

    End Class

#End Region

#Region "DataForm Filter"

    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class KPIInstanceValueHistoryListFilterData

#Region "Public Properties"

        Public Property STARTDATE As System.Nullable(Of DateTime)
        Public Property ENDDATE As System.Nullable(Of DateTime)

#End Region

#Region "Constructor"

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
        End Sub

#End Region

#Region "Internal Methods"

        ''' <summary>
        ''' An unset Nullable assigned to Object becomes Nothing. Example: only STARTDATE set gives
        ''' an item with that one value; neither set returns Nothing.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem

            Dim filterDataItem As New DataFormItem()
            Dim value As Object = Nothing

            value = STARTDATE
            filterDataItem.SetValueIfNotNull("STARTDATE", value)

            value = ENDDATE
            filterDataItem.SetValueIfNotNull("ENDDATE", value)

            ' Nothing is returned both when Values is missing and when it is empty.
            If ((filterDataItem.Values Is Nothing) OrElse (filterDataItem.Values.Count = 0)) Then
                Return Nothing
            End If

            Return filterDataItem

        End Function

#End Region

    End Class

#End Region

End Namespace
