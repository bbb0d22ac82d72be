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
    ''' Shared-only wrapper for one server data list, fixed by the spec id set below; every request
    ''' built here targets that id.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class KPIInstanceGoalStatusDataList

#Region "Private Class Members"

        Private Shared ReadOnly _specId As Guid
        ''' <summary>
        ''' Built once in the shared constructor and reused for every load to turn each raw string
        ''' array into a row.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of KPIInstanceGoalStatusDataListRow)

#End Region

#Region "Constructors"

        ''' <remarks>This type has only shared members and should not be instantiated.</remarks>
        Private Sub New()
        End Sub

#End Region

#Region "Shared Constructor"

        ''' <summary>
        ''' Runs once before any shared member is first used, so SpecId and the row factory are
        ''' always set before CreateRequest or GetRows reads them.
        ''' </summary>
        Shared Sub New()

            _specId = New Guid("3928393d-a485-4abc-9a14-13b60db853c8")
            _rowFactoryDelegate = AddressOf CreateListRow

        End Sub

#End Region

#Region "Internal Methods (Row Factory Delegate)"

        ''' <summary>
        ''' Translates raw data list load call results into an array of <see cref="KPIInstanceGoalStatusDataListRow" />.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As KPIInstanceGoalStatusDataListRow
            Return New KPIInstanceGoalStatusDataListRow(rowValues)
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
        ''' <param name="filter">The filter parameter object.</param>
        ''' <returns>An array of <see cref="KPIInstanceGoalStatusDataListRow" /> representing the data list rows retrieved.</returns>
        Public Shared Function [GetRows](ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As KPIInstanceGoalStatusDataListFilterData) As KPIInstanceGoalStatusDataListRow()

            ' Null and empty ids are both rejected here, before any request is built or any
            ' service call is made.
            If (String.IsNullOrEmpty(recordID)) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If

            Dim request As DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID

            ' With no filter object, Parameters stays as CreateRequest left it. A filter whose
            ' properties are all unset builds Nothing, so Parameters is then set to Nothing.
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
        ''' <returns>An array of <see cref="KPIInstanceGoalStatusDataListRow" /> representing the data list rows retrieved.</returns>
        Public Shared Function [GetRows](ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As KPIInstanceGoalStatusDataListRow()
            ' This overload does no recordID check; a caller-built request must already carry the
            ' ContextRecordID this list requires.
            Return DataListServices.GetListRows(Of KPIInstanceGoalStatusDataListRow)(provider, _rowFactoryDelegate, request)
        End Function

#End Region

    End Class

#End Region

#Region "Data List Row Class"

    ''' <summary>
    ''' One row of the goal status list. The parameterless constructor leaves strings Nothing, Guids
    ''' empty, numbers zero and the date Nothing.
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class KPIInstanceGoalStatusDataListRow

#Region "Public Properties"

        Public Property KPIINSTANCEID As Guid
        Public Property NAME As String
        Public Property GOALTYPECODE As String
        Public Property GOALTYPE As String
        Public Property GOALVALUE As Decimal
        Public Property KPIVALUE As Decimal
        Public Property VARIANCE As Decimal
        Public Property VALUETOGOALRATIO As Long
        Public Property VALUETOGOALRATIOIMAGEKEY As String
        Public Property CLOSESTASOFDATE As System.Nullable(Of DateTime)
        Public Property YELLOWTARGET As Decimal
        Public Property GREENTARGET As Decimal
        Public Property SMALLIMAGEKEY As String
        Public Property GOALAIMTYPECODE As String
        Public Property DECIMALPLACES As Byte
        Public Property CURRENCYSYMBOL As String
        Public Property ISOCODE As String
        Public Property CURRENCYDISPLAYSETTING As Byte

#End Region

#Region "Constructors"

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Reads indexes 0 through 17, eighteen values, while the count check is given 17, the last
        ''' index read. Adding or moving a server column means renumbering every later index.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())

            ' Validate the column count and throw if it does not match expectations
            DataListServices.ValidateDataListOutputColumnCount(17, dataListRowValues, KPIInstanceGoalStatusDataList.SpecId)

            Me.KPIINSTANCEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me.NAME = dataListRowValues(1)
            Me.GOALTYPECODE = dataListRowValues(2)
            Me.GOALTYPE = dataListRowValues(3)
            Me.GOALVALUE = DataListUtility.DataListStringValueToDec(dataListRowValues(4))
            Me.KPIVALUE = DataListUtility.DataListStringValueToDec(dataListRowValues(5))
            Me.VARIANCE = DataListUtility.DataListStringValueToDec(dataListRowValues(6))
            Me.VALUETOGOALRATIO = DataListUtility.DataListStringValueToLong(dataListRowValues(7))
            Me.VALUETOGOALRATIOIMAGEKEY = dataListRowValues(8)
            ' CLOSESTASOFDATE is the only nullable property in this row; the other numeric columns
            ' land in non-nullable types.
            Me.CLOSESTASOFDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(9))
            Me.YELLOWTARGET = DataListUtility.DataListStringValueToDec(dataListRowValues(10))
            Me.GREENTARGET = DataListUtility.DataListStringValueToDec(dataListRowValues(11))
            Me.SMALLIMAGEKEY = dataListRowValues(12)
            Me.GOALAIMTYPECODE = dataListRowValues(13)
            Me.DECIMALPLACES = DataListUtility.DataListStringValueToByte(dataListRowValues(14))
            Me.CURRENCYSYMBOL = dataListRowValues(15)
            Me.ISOCODE = dataListRowValues(16)
            Me.CURRENCYDISPLAYSETTING = DataListUtility.DataListStringValueToByte(dataListRowValues(17))

        End Sub

#End Region

    End Class

#End Region

#Region "DataForm Filter"

    ''' <summary>
    ''' Optional filter values; all three are nullable, so each can be left unset independently.
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class KPIInstanceGoalStatusDataListFilterData

#Region "Public Properties"


        Public Property STARTDATE As System.Nullable(Of DateTime)
        Public Property ENDDATE As System.Nullable(Of DateTime)
        Public Property MAXROWS As System.Nullable(Of Int32)

#End Region

#Region "Constructor"

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
        End Sub

#End Region

#Region "Internal Methods"

        ''' <summary>
        ''' Assigning a Nullable with no value to an Object gives Nothing, which is what
        ''' SetValueIfNotNull receives for an unset property. Example: STARTDATE set, ENDDATE and
        ''' MAXROWS unset gives an item holding only STARTDATE.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem

            Dim filterDataItem As New DataFormItem()
            Dim value As Object = Nothing

            value = STARTDATE
            filterDataItem.SetValueIfNotNull("STARTDATE", value)

            value = ENDDATE
            filterDataItem.SetValueIfNotNull("ENDDATE", value)

            value = MAXROWS
            filterDataItem.SetValueIfNotNull("MAXROWS", value)

            ' Covers both a Values collection that was never created and an empty one; either way
            ' the caller gets Nothing, not an empty item.
            If ((filterDataItem.Values Is Nothing) OrElse (filterDataItem.Values.Count = 0)) Then
                Return Nothing
            End If

            Return filterDataItem

        End Function

#End Region

    End Class

#End Region

End Namespace
