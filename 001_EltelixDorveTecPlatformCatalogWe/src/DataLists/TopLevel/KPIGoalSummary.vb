' Turns one row of string values from a data list into a typed KPI goal summary row, and turns a
' set of optional filter values into the parameter item that a data list request carries. The
' row's Friend constructor reads the array by fixed position and converts each column with a
' DataListUtility helper. The filter class writes only the properties that hold a value. If none
' do, it returns Nothing in place of an empty item.
Namespace DataLists.TopLevel

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Global.System.SerializableAttribute()> _
Public NotInheritable Class KPIGoalSummaryDataListRow

    ''' <summary>
    ''' KPIINSTANCEID
    ''' </summary>
    Public Property KPIINSTANCEID As Guid
    ''' <summary>
    ''' NAME
    ''' </summary>
    Public Property NAME As String
    ''' <summary>
    ''' GOALTYPECODE
    ''' </summary>
    Public Property GOALTYPECODE As Byte
    ''' <summary>
    ''' GOALTYPE
    ''' </summary>
    Public Property GOALTYPE As String
    ''' <summary>
    ''' GOALVALUE
    ''' </summary>
    Public Property GOALVALUE As Decimal
    ''' <summary>
    ''' KPIVALUE
    ''' </summary>
    Public Property KPIVALUE As Decimal
    ''' <summary>
    ''' VARIANCE
    ''' </summary>
    Public Property VARIANCE As Decimal
    ''' <summary>
    ''' VALUETOGOALRATIO
    ''' </summary>
    Public Property VALUETOGOALRATIO As Decimal
    ''' <summary>
    ''' VALUETOGOALRATIOIMAGEKEY
    ''' </summary>
    Public Property VALUETOGOALRATIOIMAGEKEY As String
    ''' <summary>
    ''' CLOSESTASOFDATE
    ''' </summary>
    Public Property CLOSESTASOFDATE As Date?
    ''' <summary>
    ''' YELLOWTARGET
    ''' </summary>
    Public Property YELLOWTARGET As Decimal
    ''' <summary>
    ''' GREENTARGET
    ''' </summary>
    Public Property GREENTARGET As Decimal
    ''' <summary>
    ''' SMALLIMAGEKEY
    ''' </summary>
    Public Property SMALLIMAGEKEY As String
    ''' <summary>
    ''' GOALAIMTYPECODE
    ''' </summary>
    Public Property GOALAIMTYPECODE As Byte
    ''' <summary>
    ''' DECIMALPLACES
    ''' </summary>
    Public Property DECIMALPLACES As Byte
    ''' <summary>
    ''' CURRENCYSYMBOL
    ''' </summary>
    Public Property CURRENCYSYMBOL As String
    ''' <summary>
    ''' ISOCODE
    ''' </summary>
    Public Property ISOCODE As String
    ''' <summary>
    ''' CURRENCYDISPLAYSETTING
    ''' </summary>
    Public Property CURRENCYDISPLAYSETTING As Byte

    ''' <summary>
    ''' Leaves every property at its type's default, so a row made this way is not populated from
    ''' any column values.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Columns map by position: index N always feeds the same property. A reordered or shortened
    ''' array puts values into the wrong properties or fails. The code reads indices 0 through 17,
    ''' so the array needs at least 18 entries or an index exception is raised. Assignments go to
    ''' the auto-property backing fields directly.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues() As String)
        Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(17, dataListRowValues, KPIGoalSummaryDataList.SpecId)
        ' String columns are copied unchanged. Guid, Byte, Decimal and Date columns go through the
        ' matching DataListUtility conversion.
        _KPIINSTANCEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        _NAME = dataListRowValues(1)
        _GOALTYPECODE = DataListUtility.DataListStringValueToByte(dataListRowValues(2))
        _GOALTYPE = dataListRowValues(3)
        _GOALVALUE = DataListUtility.DataListStringValueToDec(dataListRowValues(4))
        _KPIVALUE = DataListUtility.DataListStringValueToDec(dataListRowValues(5))
        _VARIANCE = DataListUtility.DataListStringValueToDec(dataListRowValues(6))
        _VALUETOGOALRATIO = DataListUtility.DataListStringValueToDec(dataListRowValues(7))
        _VALUETOGOALRATIOIMAGEKEY = dataListRowValues(8)
        ' This is the only nullable column in the row. The decimal and byte properties cannot
        ' represent a missing value.
        _CLOSESTASOFDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(9))
        _YELLOWTARGET = DataListUtility.DataListStringValueToDec(dataListRowValues(10))
        _GREENTARGET = DataListUtility.DataListStringValueToDec(dataListRowValues(11))
        _SMALLIMAGEKEY = dataListRowValues(12)
        _GOALAIMTYPECODE = DataListUtility.DataListStringValueToByte(dataListRowValues(13))
        _DECIMALPLACES = DataListUtility.DataListStringValueToByte(dataListRowValues(14))
        _CURRENCYSYMBOL = dataListRowValues(15)
        _ISOCODE = dataListRowValues(16)
        _CURRENCYDISPLAYSETTING = DataListUtility.DataListStringValueToByte(dataListRowValues(17))
    End Sub


End Class

''' <summary>
''' Every property defaults to Nothing, so an untouched filter contributes no parameters.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Global.System.SerializableAttribute()> _
Public NotInheritable Class KPIGoalSummaryDataListFilterData

    ''' <summary>
    ''' KPIDASHBOARDPAGETABID
    ''' </summary>
    Public Property KPIDASHBOARDPAGETABID As String
    ''' <summary>
    ''' STARTDATE
    ''' </summary>
    Public Property STARTDATE As Date?
    ''' <summary>
    ''' ENDDATE
    ''' </summary>
    Public Property ENDDATE As Date?
    ''' <summary>
    ''' CONTEXTRECORDTYPE
    ''' </summary>
    Public Property CONTEXTRECORDTYPE As String
    ''' <summary>
    ''' CONTEXTRECORDID
    ''' </summary>
    Public Property CONTEXTRECORDID As String
    ''' <summary>
    ''' MAXROWS
    ''' </summary>
    Public Property MAXROWS As Integer?

    ''' <summary>
    ''' Each property is stored under its exact uppercase name. These keys must match the names the
    ''' request parameters expect.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim returnValue As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' Declared as Object, so a Date? or Integer? without a value boxes to Nothing here.
        ' SetValueIfNotNull can then skip it like a null string.
        Dim fieldValue As Object = Nothing
        fieldValue = KPIDASHBOARDPAGETABID
        returnValue.SetValueIfNotNull("KPIDASHBOARDPAGETABID", fieldValue)
        fieldValue = STARTDATE
        returnValue.SetValueIfNotNull("STARTDATE", fieldValue)
        fieldValue = ENDDATE
        returnValue.SetValueIfNotNull("ENDDATE", fieldValue)
        fieldValue = CONTEXTRECORDTYPE
        returnValue.SetValueIfNotNull("CONTEXTRECORDTYPE", fieldValue)
        fieldValue = CONTEXTRECORDID
        returnValue.SetValueIfNotNull("CONTEXTRECORDID", fieldValue)
        fieldValue = MAXROWS
        returnValue.SetValueIfNotNull("MAXROWS", fieldValue)
        ' Returning Nothing for an empty item means a filter with all six properties unset leaves
        ' the request without parameters. For example, setting only MAXROWS = 50 yields an item
        ' with one value.
        If returnValue.Values Is Nothing OrElse returnValue.Values.Count = 0 Then
            Return Nothing
        End If
        Return returnValue
    End Function
End Class

End Namespace
