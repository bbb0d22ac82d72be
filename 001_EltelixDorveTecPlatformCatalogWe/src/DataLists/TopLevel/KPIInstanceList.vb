Namespace DataLists.TopLevel

''' <summary>
''' Entry point for the KPI instance list. It has shared members only, and SpecId selects which list
''' the service loads.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class KPIInstanceList

    ''' <summary>
    ''' The ID (Guid) of the Spec associated with this DataList.
    ''' </summary>
    Public Shared ReadOnly Property SpecId As Guid = New Guid("ad3ca97d-9ac4-466f-8fee-83cf1db446cc")

    ''' <summary>
    ''' Created once per type and reused for every row that GetListRows builds from a string array.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of KPIInstanceListRow) = AddressOf CreateListRow

    Private Shared Function CreateListRow(ByVal rowValues() As String) As KPIInstanceListRow
        Return New KPIInstanceListRow(rowValues)
    End Function

    ''' <summary>
    ''' Creates a request that can used to request the KPIInstanceList DataList rows.
    ''' </summary>
    ''' <param name="provider">An instance of an <see cref="Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" />.</param>
    Public Shared Function CreateRequest(provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
        Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Loads the data for the DataList and returns the rows.
    ''' </summary>
    ''' <param name="provider">An instance of an <see cref="Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" />.</param>
    ''' <param name="filter">A <see cref="KPIInstanceListFilterData" />.</param>
    Public Shared Function GetRows(provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As KPIInstanceListFilterData) As KPIInstanceListRow()
        ' If filter is Nothing, Parameters stays as CreateRequest left it.
        Dim request = CreateRequest(provider)
        If filter IsNot Nothing Then
            ' BuildDataFormItemForFilter can return Nothing, which also leaves the request with no
            ' parameters.
            request.Parameters = filter.BuildDataFormItemForFilter
        End If
        Return GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Loads the data for the DataList and returns the rows.
    ''' </summary>
    ''' <param name="provider">An instance of an <see cref="Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" />.</param>
    ''' <param name="request">A <see cref="Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest" />.</param>
    Public Shared Function GetRows(provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As KPIInstanceListRow()
        ' Use this overload to change the request from CreateRequest before it is sent.
        Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of KPIInstanceListRow)(provider, _rowFactoryDelegate, request)
    End Function

    ''' <summary>
    ''' The class has shared members only, so no instance is ever needed.
    ''' </summary>
    Private Sub New()
        ' disallow creating instances of this class
    End Sub


End Class

''' <summary>
''' Row of the KPI instance list, filled by position from the service's value array.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Global.System.SerializableAttribute()> _
Public NotInheritable Class KPIInstanceListRow

    ''' <summary>
    ''' SMALLIMAGEKEY
    ''' </summary>
    Public Property SMALLIMAGEKEY As String
    ''' <summary>
    ''' KPIINSTANCEID
    ''' </summary>
    Public Property KPIINSTANCEID As Guid
    ''' <summary>
    ''' KPICATALOGID
    ''' </summary>
    Public Property KPICATALOGID As Guid
    ''' <summary>
    ''' GOALTYPECODE
    ''' </summary>
    Public Property GOALTYPECODE As Byte
    ''' <summary>
    ''' NAME
    ''' </summary>
    Public Property NAME As String
    ''' <summary>
    ''' VALUETOGOALRATIO
    ''' </summary>
    Public Property VALUETOGOALRATIO As Decimal
    ''' <summary>
    ''' KPIVALUE
    ''' </summary>
    Public Property KPIVALUE As String
    ''' <summary>
    ''' GOALVALUE
    ''' </summary>
    Public Property GOALVALUE As String
    ''' <summary>
    ''' VARIANCE
    ''' </summary>
    Public Property VARIANCE As Decimal
    ''' <summary>
    ''' CLOSESTASOFDATE
    ''' </summary>
    Public Property CLOSESTASOFDATE As Date?
    ''' <summary>
    ''' YELLOWTARGET
    ''' </summary>
    Public Property YELLOWTARGET As String
    ''' <summary>
    ''' GREENTARGET
    ''' </summary>
    Public Property GREENTARGET As String
    ''' <summary>
    ''' THERMOMETERIMAGEKEY
    ''' </summary>
    Public Property THERMOMETERIMAGEKEY As String
    ''' <summary>
    ''' USERHASRIGHTSTOKPI
    ''' </summary>
    Public Property USERHASRIGHTSTOKPI As Boolean
    ''' <summary>
    ''' GOALAIMTYPECODE
    ''' </summary>
    Public Property GOALAIMTYPECODE As Byte
    ''' <summary>
    ''' SITES
    ''' </summary>
    Public Property SITES As String
    ''' <summary>
    ''' KPITYPE
    ''' </summary>
    Public Property KPITYPE As String

    Public Sub New()
    End Sub

    Friend Sub New(ByVal dataListRowValues() As String)
        ' Indices 0 through 16 are read, so at least 17 values are needed.
        Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(16, dataListRowValues, KPIInstanceList.SpecId)
        _SMALLIMAGEKEY = dataListRowValues(0)
        _KPIINSTANCEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
        _KPICATALOGID = DataListUtility.DataListStringValueToGuid(dataListRowValues(2))
        _GOALTYPECODE = DataListUtility.DataListStringValueToByte(dataListRowValues(3))
        _NAME = dataListRowValues(4)
        _VALUETOGOALRATIO = DataListUtility.DataListStringValueToDec(dataListRowValues(5))
        ' KPIVALUE, GOALVALUE, YELLOWTARGET and GREENTARGET stay as the service's text, unlike the
        ' Decimal columns of KPIGoalSummaryDataListRow. Switching them to Decimal would change
        ' this public type.
        _KPIVALUE = dataListRowValues(6)
        _GOALVALUE = dataListRowValues(7)
        _VARIANCE = DataListUtility.DataListStringValueToDec(dataListRowValues(8))
        _CLOSESTASOFDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(9))
        _YELLOWTARGET = dataListRowValues(10)
        _GREENTARGET = dataListRowValues(11)
        _THERMOMETERIMAGEKEY = dataListRowValues(12)
        _USERHASRIGHTSTOKPI = DataListUtility.DataListStringValueToBool(dataListRowValues(13))
        _GOALAIMTYPECODE = DataListUtility.DataListStringValueToByte(dataListRowValues(14))
        _SITES = dataListRowValues(15)
        _KPITYPE = dataListRowValues(16)
    End Sub


End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Global.System.SerializableAttribute()> _
Public NotInheritable Class KPIInstanceListFilterData

    ''' <summary>
    ''' Keep the assigned numbers, because the boxed member is what goes into the request.
    ''' </summary>
    Public Enum GOALSTATUSVALUES
        ''' <summary>
        ''' Red
        ''' </summary>
        Red = 0
        ''' <summary>
        ''' Yellow
        ''' </summary>
        Yellow = 1
        ''' <summary>
        ''' Green
        ''' </summary>
        Green = 2
    End Enum

    '''<summary>
    '''GOALSTATUS
    '''</summary>
    Public Property GOALSTATUS As GOALSTATUSVALUES
    '''<summary>
    '''ASOFDATE
    '''</summary>
    Public Property ASOFDATE As Date?
    '''<summary>
    '''ONLYSHOWINSTANCESWITHVALUES
    '''</summary>
    Public Property ONLYSHOWINSTANCESWITHVALUES As Boolean?

    ''' <summary>
    ''' Keep the assigned numbers. All_Sites is 0, so it is also the default of an unset enum.
    ''' </summary>
    Public Enum SITEFILTERMODEVALUES
        ''' <summary>
        ''' All Sites
        ''' </summary>
        All_Sites = 0
        ''' <summary>
        ''' My Site
        ''' </summary>
        My_Site = 1
        ''' <summary>
        ''' My Site's Branch
        ''' </summary>
        My_SiteS_Branch = 2
        ''' <summary>
        ''' Selected Sites
        ''' </summary>
        Selected_Sites = 3
    End Enum

    '''<summary>
    '''SITEFILTERMODE
    '''</summary>
    Public Property SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites
    '''<summary>
    '''CATEGORY
    '''</summary>
    Public Property CATEGORY As String
    '''<summary>
    '''TYPEID
    '''</summary>
    Public Property TYPEID As Guid?

    ''' <summary>
    ''' Each member's number equals the row limit it names. VB enums accept any Integer through
    ''' CType, so a value such as 75 is not stopped here.
    ''' </summary>
    Public Enum MaxRowsVALUES
        ''' <summary>
        ''' 50
        ''' </summary>
        _50 = 50
        ''' <summary>
        ''' 100
        ''' </summary>
        _100 = 100
        ''' <summary>
        ''' 250
        ''' </summary>
        _250 = 250
        ''' <summary>
        ''' 500
        ''' </summary>
        _500 = 500
        ''' <summary>
        ''' 1000
        ''' </summary>
        _1000 = 1000
    End Enum

    '''<summary>
    '''MaxRows
    '''</summary>
    Public Property MaxRows As MaxRowsVALUES = MaxRowsVALUES._100

    ''' <summary>
    ''' GOALSTATUS, SITEFILTERMODE and MaxRows are non-nullable enums, so they always reach
    ''' SetValueIfNotNull with a value. An untouched filter therefore sends GOALSTATUS Red (0),
    ''' SITEFILTERMODE All_Sites and MaxRows 100.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim returnValue As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim fieldValue As Object = Nothing
        fieldValue = GOALSTATUS
        returnValue.SetValueIfNotNull("GOALSTATUS", fieldValue)
        ' ASOFDATE, ONLYSHOWINSTANCESWITHVALUES and TYPEID box to Nothing when unset.
        fieldValue = ASOFDATE
        returnValue.SetValueIfNotNull("ASOFDATE", fieldValue)
        fieldValue = ONLYSHOWINSTANCESWITHVALUES
        returnValue.SetValueIfNotNull("ONLYSHOWINSTANCESWITHVALUES", fieldValue)
        fieldValue = SITEFILTERMODE
        returnValue.SetValueIfNotNull("SITEFILTERMODE", fieldValue)
        fieldValue = CATEGORY
        returnValue.SetValueIfNotNull("CATEGORY", fieldValue)
        fieldValue = TYPEID
        returnValue.SetValueIfNotNull("TYPEID", fieldValue)
        ' "MaxRows" differs in case from "MAXROWS" in the goal summary filter. Each name must
        ' match its own spec's parameter.
        fieldValue = MaxRows
        returnValue.SetValueIfNotNull("MaxRows", fieldValue)
        ' The Nothing test comes before Count.
        If returnValue.Values Is Nothing OrElse returnValue.Values.Count = 0 Then
            Return Nothing
        End If
        Return returnValue
    End Function
End Class

End Namespace
