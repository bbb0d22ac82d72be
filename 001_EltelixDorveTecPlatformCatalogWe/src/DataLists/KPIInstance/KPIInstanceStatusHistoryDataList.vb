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
    ''' Shared-only wrapper for the status history data list; the spec id below fixes which server
    ''' list every request targets.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class KPIInstanceStatusHistoryDataList

#Region "Private Class Members"

        Private Shared ReadOnly _specId As Guid
        ''' <summary>
        ''' Created once and reused for every load to build rows from raw string arrays.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of KPIInstanceStatusHistoryDataListRow)

#End Region

#Region "Constructors"

        ''' <remarks>This type has only shared members and should not be instantiated.</remarks>
        Private Sub New()
        End Sub

#End Region

#Region "Shared Constructor"

        ''' <summary>
        ''' Runs once before first use of a shared member, so SpecId and the factory are set before
        ''' any request or row is built.
        ''' </summary>
        Shared Sub New()

            _specId = New Guid("5265a618-5016-4a99-9f9e-663146ae135a")
            _rowFactoryDelegate = AddressOf CreateListRow

        End Sub

#End Region

#Region "Internal Methods (Row Factory Delegate)"

        ''' <summary>
        ''' Translates raw data list load call results into an array of <see cref="KPIInstanceStatusHistoryDataListRow" />.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues() As String) As KPIInstanceStatusHistoryDataListRow
            Return New KPIInstanceStatusHistoryDataListRow(rowValues)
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
        ''' <returns>An array of <see cref="KPIInstanceStatusHistoryDataListRow" /> representing the data list rows retrieved.</returns>
        Public Shared Function [GetRows](ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As KPIInstanceStatusHistoryDataListFilterData) As KPIInstanceStatusHistoryDataListRow()
            ' Null and empty ids both throw here, before a request exists or the service is
            ' called.
            If (String.IsNullOrEmpty(recordID)) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim request As DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID

            ' No filter leaves Parameters as CreateRequest set it; a filter with neither date set
            ' builds Nothing, which then becomes Parameters.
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
        ''' <returns>An array of <see cref="KPIInstanceStatusHistoryDataListRow" /> representing the data list rows retrieved.</returns>
        Public Shared Function [GetRows](ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As KPIInstanceStatusHistoryDataListRow()
            ' Skips the recordID check; a request built by the caller must already hold the
            ' ContextRecordID.
            Return DataListServices.GetListRows(Of KPIInstanceStatusHistoryDataListRow)(provider, _rowFactoryDelegate, request)
        End Function

#End Region

    End Class

#End Region

#Region "Data List Row Class"

    ''' <summary>
    ''' One status history row. Without the Friend constructor, Guids stay empty, decimals zero,
    ''' strings and ASOFDATE Nothing.
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class KPIInstanceStatusHistoryDataListRow

#Region "Public Properties"

        Public Property KPIINSTANCESTATUSHISTORYID As Guid
        Public Property KPIINSTANCEID As Guid
        Public Property NAME As String
        Public Property CURRENTVALUE As Decimal
        Public Property CURRENTVALUEIMAGEKEY As String
        Public Property CURRENTSTATUS As String
        Public Property PREVIOUSVALUE As Decimal
        Public Property PREVIOUSVALUEIMAGEKEY As String
        Public Property PREVIOUSSTATUS As String
        Public Property ASOFDATE As System.Nullable(Of DateTime)
        Public Property YELLOWTARGET As Decimal
        Public Property GREENTARGET As Decimal
        Public Property PAGEID As Guid

#End Region

#Region "Constructors"

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Reads indexes 0 through 12, thirteen values, while the count check is given 12, the last
        ''' index read. Indexes follow server column order; inserting a column shifts every later
        ''' one.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)

            ' Validate the column count and throw if it does not match expectations
            DataListServices.ValidateDataListOutputColumnCount(12, dataListRowValues, KPIInstanceStatusHistoryDataList.SpecId)

            Me.KPIINSTANCESTATUSHISTORYID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me.KPIINSTANCEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
            Me.NAME = dataListRowValues(2)
            Me.CURRENTVALUE = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
            Me.CURRENTVALUEIMAGEKEY = dataListRowValues(4)
            Me.CURRENTSTATUS = dataListRowValues(5)
            Me.PREVIOUSVALUE = DataListUtility.DataListStringValueToDec(dataListRowValues(6))
            Me.PREVIOUSVALUEIMAGEKEY = dataListRowValues(7)
            Me.PREVIOUSSTATUS = dataListRowValues(8)
            Me.ASOFDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(9))
            Me.YELLOWTARGET = DataListUtility.DataListStringValueToDec(dataListRowValues(10))
            Me.GREENTARGET = DataListUtility.DataListStringValueToDec(dataListRowValues(11))
            Me.PAGEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(12))

        End Sub

#End Region

    End Class

#End Region

#Region "DataForm Filter"

    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class KPIInstanceStatusHistoryDataListFilterData

#Region "Public Properties"

        ''' <summary>
        ''' Both bounds are nullable, so either one, both or neither can be set.
        ''' </summary>
        Public Property DATAWINDOWOPEN As System.Nullable(Of DateTime)
        Public Property DATAWINDOWCLOSE As System.Nullable(Of DateTime)

#End Region

#Region "Constructor"

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
        End Sub

#End Region

#Region "Internal Methods"

        ''' <summary>
        ''' An unset Nullable assigned to Object becomes Nothing. Example: only DATAWINDOWCLOSE set
        ''' gives an item holding that one value; neither set returns Nothing.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem

            Dim filterDataItem As New DataFormItem()
            Dim value As Object = Nothing

            value = DATAWINDOWOPEN
            filterDataItem.SetValueIfNotNull("DATAWINDOWOPEN", value)

            value = DATAWINDOWCLOSE
            filterDataItem.SetValueIfNotNull("DATAWINDOWCLOSE", value)

            ' Nothing is returned both when Values was never created and when it is empty.
            If ((filterDataItem.Values Is Nothing) OrElse (filterDataItem.Values.Count = 0)) Then
                Return Nothing
            End If

            Return filterDataItem

        End Function

#End Region

    End Class

#End Region

End Namespace
