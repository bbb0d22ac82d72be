' Wraps several server-side data lists, each identified by a fixed Guid, as typed .NET calls,
' using three kinds of classes: a static accessor, a row type and, for most lists, a filter type.
' A caller fills a filter object and passes it with a DorveTecWebServiceProvider to GetRows.
' GetRows builds a DataListLoadRequest for the list's SpecId, attaches the filter's DataFormItem
' as Parameters, and hands the request with a row factory delegate to
' DataListServices.GetListRows. The factory turns each returned string array into a typed row
' through the row's Friend constructor, which reads the columns by fixed position. SpecId and the
' factory delegate are Shared ReadOnly, set once per accessor class before first use and never
' changed afterwards.
Option Strict On
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace DataLists.TopLevel

  ' filter
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class BusinessProcessOutputLetterTemplateList2FilterData

    ''' <summary>
    ''' Left as Nothing unless the caller sets it, and a Nullable without a value boxes to Nothing
    ''' when it is copied into filterValue below.
    ''' </summary>
    Private _BUSINESSPROCESSSTATUSID As Global.System.Nullable(Of Global.System.Guid)

    ''' <summary>
    ''' A String reference left as Nothing reaches SetValueIfNotNull as Nothing, the same way as an
    ''' unset Nullable.
    ''' </summary>
    Private _BUSINESSPROCESSOUTPUTTABLEKEY As Global.System.String

    Public Property BUSINESSPROCESSSTATUSID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _BUSINESSPROCESSSTATUSID
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
        _BUSINESSPROCESSSTATUSID = value
      End Set
    End Property

    Public Property BUSINESSPROCESSOUTPUTTABLEKEY() As Global.System.String
      Get
        Return _BUSINESSPROCESSOUTPUTTABLEKEY
      End Get
      Set(ByVal value As Global.System.String)
        _BUSINESSPROCESSOUTPUTTABLEKEY = value
      End Set
    End Property


    ''' <summary>
    ''' Copies each filter property by name into a new DataFormItem through SetValueIfNotNull. It
    ''' returns Nothing instead of an empty item, so GetRows then sets a request's Parameters to
    ''' Nothing.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem

      Dim filterDataFormItem As New DataFormItem
      Dim filterValue As Object = Nothing
      ' filterValue is typed Object, so the Nullable Guid is boxed here. With no value it becomes
      ' Nothing, and with a value it becomes the boxed Guid itself.
      filterValue = Me.BUSINESSPROCESSSTATUSID : filterDataFormItem.SetValueIfNotNull("BUSINESSPROCESSSTATUSID", filterValue)
      filterValue = Me.BUSINESSPROCESSOUTPUTTABLEKEY : filterDataFormItem.SetValueIfNotNull("BUSINESSPROCESSOUTPUTTABLEKEY", filterValue)

      ' Values can be Nothing or empty when every property was Nothing. Both cases give the same
      ' Nothing result, so callers need only one null test.
      If filterDataFormItem.Values Is Nothing OrElse filterDataFormItem.Values.Count = 0 Then
        Return Nothing
      Else
        Return filterDataFormItem
      End If

    End Function

  End Class


  ''' <summary>
  ''' Static-only accessor for the letter template list. It has no instance state, and every member
  ''' is Shared and keyed by _specId.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BusinessProcessOutputLetterTemplateList2

    ''' <summary>
    ''' Private, so outside code cannot create an instance. All use goes through the Shared members
    ''' below.
    ''' </summary>
    Private Sub New()
      ' not called
    End Sub

    ''' <summary>
    ''' Set once in the Shared constructor below. ReadOnly stops any later assignment outside that
    ''' constructor.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Assigned in the Shared constructor. GetListRows calls it once for each raw row to build
    ''' BusinessProcessOutputLetterTemplateList2Row objects.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of BusinessProcessOutputLetterTemplateList2Row)

    Private Shared Function CreateListRow(ByVal rowValues As String()) As BusinessProcessOutputLetterTemplateList2Row
      Return New BusinessProcessOutputLetterTemplateList2Row(rowValues)
    End Function

    ''' <summary>
    ''' Returns a fresh request bound to this list's SpecId. A caller can set Parameters or other
    ''' options on it and then pass it to the request overload of GetRows.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest

      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Convenience overload. It builds the request, applies the filter if one is given, and hands
    ''' the request to the other overload, so both paths end at the same GetListRows call.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As BusinessProcessOutputLetterTemplateList2FilterData) As BusinessProcessOutputLetterTemplateList2Row()

      Dim request As DataListLoadRequest = BusinessProcessOutputLetterTemplateList2.CreateRequest(provider)

      ' A Nothing filter leaves Parameters as CreateRequest set it. A filter whose properties are
      ' all unset still replaces Parameters, with the Nothing that BuildDataFormItemForFilter
      ' returns.
      If filter IsNot Nothing Then
        request.Parameters = filter.BuildDataFormItemForFilter()
      End If

      Return BusinessProcessOutputLetterTemplateList2.GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Low-level overload that accepts any prepared request. The row type is fixed by
    ''' _rowFactoryDelegate, not by the request, so a request made for another SpecId would still be
    ''' read into rows of this type.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As BusinessProcessOutputLetterTemplateList2Row()

      Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
    End Function

    ''' <summary>
    ''' The runtime runs this once, before the first access to any Shared member. SpecId and the
    ''' delegate are therefore set before CreateRequest or GetRows can read them.
    ''' </summary>
    Shared Sub New()
      _specId = New Guid("9bc37e7e-7dd4-401c-804c-c17a3bcaaad5")

      ' A lambda that calls the Friend row constructor. Each string array from the service becomes
      ' one row object.
      _rowFactoryDelegate = Function(rowValues As String()) New BusinessProcessOutputLetterTemplateList2Row(rowValues)

    End Sub

  End Class

  ''' <summary>
  ''' Typed row for the letter template list. Each field is filled by column position in the Friend
  ''' constructor, and the columns are typed as noted above each field.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class BusinessProcessOutputLetterTemplateList2Row

    'WORDTEMPLATE.ID
    '0
    'Guid
    Private _ID As Global.System.Guid

    'BUSINESSPROCESSINSTANCECOMPLETEDOUTPUT.WORDTEMPLATEID
    '1
    'Guid
    Private _WORDTEMPLATEID As Global.System.Guid

    'WORDTEMPLATE.NAME
    '2
    'String
    Private _NAME As Global.System.String

    'RECORDS
    '3
    'Int32
    Private _RECORDS As Int32


    'WORDTEMPLATE.ID
    '0
    'Guid
    Public Property ID() As Global.System.Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As Global.System.Guid)
        _ID = value
      End Set
    End Property

    'BUSINESSPROCESSINSTANCECOMPLETEDOUTPUT.WORDTEMPLATEID
    '1
    'Guid
    Public Property WORDTEMPLATEID() As Global.System.Guid
      Get
        Return _WORDTEMPLATEID
      End Get
      Set(ByVal value As Global.System.Guid)
        _WORDTEMPLATEID = value
      End Set
    End Property

    'WORDTEMPLATE.NAME
    '2
    'String
    Public Property NAME() As Global.System.String
      Get
        Return _NAME
      End Get
      Set(ByVal value As Global.System.String)
        _NAME = value
      End Set
    End Property

    'RECORDS
    '3
    'Int32
    Public Property RECORDS() As Int32
      Get
        Return _RECORDS
      End Get
      Set(ByVal value As Int32)
        _RECORDS = value
      End Set
    End Property

    ''' <summary>
    ''' Public parameterless constructor. It leaves _ID and _WORDTEMPLATEID as Guid.Empty, _NAME as
    ''' Nothing and _RECORDS as 0, so callers can build rows by hand.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Friend, so only this assembly, in practice the factory delegate, builds rows from raw
    ''' service strings.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues() As String)
      MyBase.New()

      ' Called with 3, the raw array and this list's SpecId before any column is read. The four
      ' assignments below then use indexes 0 through 3.
      DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, BusinessProcessOutputLetterTemplateList2.SpecId)

      'WORDTEMPLATE.ID
      '0
      'Guid
      _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))

      'BUSINESSPROCESSINSTANCECOMPLETEDOUTPUT.WORDTEMPLATEID
      '1
      'Guid
      _WORDTEMPLATEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))

      'WORDTEMPLATE.NAME
      '2
      'String
      _NAME = (dataListRowValues(2))

      'RECORDS
      '3
      'Int32
      _RECORDS = DataListUtility.DataListStringValueToInt(dataListRowValues(3))

    End Sub
  End Class

  ' filter
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class BusinessProcessOutputLabelTemplateList2FilterData

    ''' <summary>
    ''' Unset by default, and in that state it is left out of the built filter.
    ''' </summary>
    Private _BUSINESSPROCESSSTATUSID As Global.System.Nullable(Of Global.System.Guid)

    ''' <summary>
    ''' Same handling as the status ID: only a non-Nothing string is passed on as a parameter.
    ''' </summary>
    Private _BUSINESSPROCESSOUTPUTTABLEKEY As Global.System.String

    Public Property BUSINESSPROCESSSTATUSID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _BUSINESSPROCESSSTATUSID
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
        _BUSINESSPROCESSSTATUSID = value
      End Set
    End Property

    Public Property BUSINESSPROCESSOUTPUTTABLEKEY() As Global.System.String
      Get
        Return _BUSINESSPROCESSOUTPUTTABLEKEY
      End Get
      Set(ByVal value As Global.System.String)
        _BUSINESSPROCESSOUTPUTTABLEKEY = value
      End Set
    End Property


    ''' <summary>
    ''' Has the same two parameter names and the same empty-to-Nothing rule as the letter template
    ''' filter, so both filters send identically shaped parameters.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem

      Dim filterDataFormItem As New DataFormItem
      Dim filterValue As Object = Nothing
      ' Assignment and SetValueIfNotNull share one line through ':'. filterValue is reused, so
      ' each statement must assign before it passes the value on.
      filterValue = Me.BUSINESSPROCESSSTATUSID : filterDataFormItem.SetValueIfNotNull("BUSINESSPROCESSSTATUSID", filterValue)
      filterValue = Me.BUSINESSPROCESSOUTPUTTABLEKEY : filterDataFormItem.SetValueIfNotNull("BUSINESSPROCESSOUTPUTTABLEKEY", filterValue)

      ' An item with no values is reported as Nothing, never as an empty DataFormItem.
      If filterDataFormItem.Values Is Nothing OrElse filterDataFormItem.Values.Count = 0 Then
        Return Nothing
      Else
        Return filterDataFormItem
      End If

    End Function

  End Class

  ''' <summary>
  ''' Static accessor for the business process status list. Unlike its siblings, it sets SpecId and
  ''' the factory with field initializers instead of a Shared Sub New.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class BusinessProcessStatusList

    Private Sub New()
      ' not called
    End Sub

    ''' <summary>
    ''' Field initializer. It runs before any Shared member of the class is first used, the same
    ''' guarantee a Shared constructor gives.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("ed124510-74ed-46f6-8e2b-d3798394192c")

    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Points at CreateListRow below, so in this class that function is the row factory used by
    ''' GetRows.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of BusinessProcessStatusListRow) = AddressOf CreateListRow

    ''' <summary>
    ''' Wraps the Friend row constructor in a method whose signature matches the delegate type.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As BusinessProcessStatusListRow
      Return New BusinessProcessStatusListRow(rowValues)
    End Function

    ''' <summary>
    ''' Gives callers a request they can adjust before calling the request overload of GetRows.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' The filter type is BusinessProcessStatusListFilterData, whose enum properties always carry a
    ''' value, so an instance passed here always produces parameters.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As BusinessProcessStatusListFilterData) As BusinessProcessStatusListRow()

      Dim request As DataListLoadRequest = BusinessProcessStatusList.CreateRequest(provider)

      ' Only a non-Nothing filter replaces Parameters. Otherwise the request goes out as
      ' CreateRequest built it.
      If filter IsNot Nothing Then
        request.Parameters = filter.BuildDataFormItemForFilter()
      End If

      Return BusinessProcessStatusList.GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Every row in the returned array is built through _rowFactoryDelegate, that is,
    ''' CreateListRow.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As BusinessProcessStatusListRow()

      Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)

    End Function

  End Class

  ''' <summary>
  ''' Typed row for the status list. Positions 0 to 11 are converted as noted on each field, and
  ''' positions 12 to 18 are kept as raw strings.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class BusinessProcessStatusListRow

    'ID
    '0
    'Guid
    Private _ID As Global.System.Guid

    'Process
    '1
    'String
    Private _Process As Global.System.String

    'Status
    '2
    'String
    Private _Status As Global.System.String

    'Status_message
    '3
    'String
    Private _Status_message As Global.System.String

    'Started_by
    '4
    'String
    Private _Started_by As Global.System.String

    'Started
    '5
    'DateTime
    Private _Started As Global.System.Nullable(Of Global.System.DateTime)

    'Ended
    '6
    'DateTime
    Private _Ended As Global.System.Nullable(Of Global.System.DateTime)

    'Duration
    '7
    'String
    Private _Duration As Global.System.String

    'Number_of_records_processed
    '8
    'Int32
    Private _Number_of_records_processed As Int32

    'Number_of_exception_records
    '9
    'Int32
    Private _Number_of_exception_records As Int32

    'Total_count
    '10
    'Int32
    Private _Total_count As Int32

    'Server_name
    '11
    'String
    Private _Server_name As Global.System.String

    ''' <summary>
    ''' Filled from position 12 with no conversion, so it holds exactly the text the service sent.
    ''' </summary>
    Private _ImageKey As Global.System.String

    ''' <summary>
    ''' Position 13, kept as a String, not a Boolean. Callers must interpret the text themselves.
    ''' </summary>
    Private _Completed As Global.System.String

    ''' <summary>
    ''' Position 14, and like the other Enable fields it holds the raw text, not a parsed flag.
    ''' </summary>
    Private _EnableDownload As Global.System.String

    ''' <summary>
    ''' Position 15, raw text.
    ''' </summary>
    Private _EnableLetterMailMerge As Global.System.String

    ''' <summary>
    ''' Position 16, raw text.
    ''' </summary>
    Private _EnableLabelMailMerge As Global.System.String

    ''' <summary>
    ''' Position 17, raw text.
    ''' </summary>
    Private _EnableMultipleLetterMailMerge As Global.System.String

    ''' <summary>
    ''' Position 18, the highest index the constructor reads.
    ''' </summary>
    Private _ParameterSetName As Global.System.String

    'ID
    '0
    'Guid
    Public Property ID() As Global.System.Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As Global.System.Guid)
        _ID = value
      End Set
    End Property

    'Process
    '1
    'String
    Public Property Process() As Global.System.String
      Get
        Return _Process
      End Get
      Set(ByVal value As Global.System.String)
        _Process = value
      End Set
    End Property

    'Status
    '2
    'String
    Public Property Status() As Global.System.String
      Get
        Return _Status
      End Get
      Set(ByVal value As Global.System.String)
        _Status = value
      End Set
    End Property

    'Status_message
    '3
    'String
    Public Property Status_message() As Global.System.String
      Get
        Return _Status_message
      End Get
      Set(ByVal value As Global.System.String)
        _Status_message = value
      End Set
    End Property

    'Started_by
    '4
    'String
    Public Property Started_by() As Global.System.String
      Get
        Return _Started_by
      End Get
      Set(ByVal value As Global.System.String)
        _Started_by = value
      End Set
    End Property

    'Started
    '5
    'DateTime
    Public Property Started() As Global.System.Nullable(Of Global.System.DateTime)
      Get
        Return _Started
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
        _Started = value
      End Set
    End Property

    'Ended
    '6
    'DateTime
    Public Property Ended() As Global.System.Nullable(Of Global.System.DateTime)
      Get
        Return _Ended
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
        _Ended = value
      End Set
    End Property

    'Duration
    '7
    'String
    Public Property Duration() As Global.System.String
      Get
        Return _Duration
      End Get
      Set(ByVal value As Global.System.String)
        _Duration = value
      End Set
    End Property

    'Number_of_records_processed
    '8
    'Int32
    Public Property Number_of_records_processed() As Int32
      Get
        Return _Number_of_records_processed
      End Get
      Set(ByVal value As Int32)
        _Number_of_records_processed = value
      End Set
    End Property

    'Number_of_exception_records
    '9
    'Int32
    Public Property Number_of_exception_records() As Int32
      Get
        Return _Number_of_exception_records
      End Get
      Set(ByVal value As Int32)
        _Number_of_exception_records = value
      End Set
    End Property

    'Total_count
    '10
    'Int32
    Public Property Total_count() As Int32
      Get
        Return _Total_count
      End Get
      Set(ByVal value As Int32)
        _Total_count = value
      End Set
    End Property

    'Server_name
    '11
    'String
    Public Property Server_name() As Global.System.String
      Get
        Return _Server_name
      End Get
      Set(ByVal value As Global.System.String)
        _Server_name = value
      End Set
    End Property

    Public Property ImageKey() As Global.System.String
      Get
        Return _ImageKey
      End Get
      Set(ByVal value As Global.System.String)
        _ImageKey = value
      End Set
    End Property

    Public Property Completed() As Global.System.String
      Get
        Return _Completed
      End Get
      Set(ByVal value As Global.System.String)
        _Completed = value
      End Set
    End Property

    Public Property EnableDownload() As Global.System.String
      Get
        Return _EnableDownload
      End Get
      Set(ByVal value As Global.System.String)
        _EnableDownload = value
      End Set
    End Property

    Public Property EnableLetterMailMerge() As Global.System.String
      Get
        Return _EnableLetterMailMerge
      End Get
      Set(ByVal value As Global.System.String)
        _EnableLetterMailMerge = value
      End Set
    End Property

    Public Property EnableLabelMailMerge() As Global.System.String
      Get
        Return _EnableLabelMailMerge
      End Get
      Set(ByVal value As Global.System.String)
        _EnableLabelMailMerge = value
      End Set
    End Property

    Public Property EnableMultipleLetterMailMerge() As Global.System.String
      Get
        Return _EnableMultipleLetterMailMerge
      End Get
      Set(ByVal value As Global.System.String)
        _EnableMultipleLetterMailMerge = value
      End Set
    End Property

    Public Property ParameterSetName() As Global.System.String
      Get
        Return _ParameterSetName
      End Get
      Set(ByVal value As Global.System.String)
        _ParameterSetName = value
      End Set
    End Property

    ''' <summary>
    ''' Parameterless constructor. It leaves Guid.Empty, Nothing for strings and Nullable dates, and
    ''' 0 for the counts.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Maps positions 0 to 18 to fields in order. Started and Ended go through the date converter
    ''' into Nullable DateTime, and the three counts go through the int converter.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues() As String)
      MyBase.New()

      ' Called with 18, the raw values and the status list SpecId before any column is read. The
      ' reads below go up to index 18.
      DataListServices.ValidateDataListOutputColumnCount(18, dataListRowValues, BusinessProcessStatusList.SpecId)

      'ID
      '0
      'Guid
      _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))

      'Process
      '1
      'String
      _Process = (dataListRowValues(1))

      'Status
      '2
      'String
      _Status = (dataListRowValues(2))

      'Status_message
      '3
      'String
      _Status_message = (dataListRowValues(3))

      'Started_by
      '4
      'String
      _Started_by = (dataListRowValues(4))

      'Started
      '5
      'DateTime
      _Started = DataListUtility.DataListStringValueToDate(dataListRowValues(5))

      'Ended
      '6
      'DateTime
      _Ended = DataListUtility.DataListStringValueToDate(dataListRowValues(6))

      'Duration
      '7
      'String
      _Duration = (dataListRowValues(7))

      'Number_of_records_processed
      '8
      'Int32
      _Number_of_records_processed = DataListUtility.DataListStringValueToInt(dataListRowValues(8))

      'Number_of_exception_records
      '9
      'Int32
      _Number_of_exception_records = DataListUtility.DataListStringValueToInt(dataListRowValues(9))

      'Total_count
      '10
      'Int32
      _Total_count = DataListUtility.DataListStringValueToInt(dataListRowValues(10))

      'Server_name
      '11
      'String
      _Server_name = (dataListRowValues(11))

      ' From here on, each value is copied as the raw string. Moving a column on the server means
      ' changing these indexes to match.
      _ImageKey = (dataListRowValues(12))

      _Completed = (dataListRowValues(13))

      _EnableDownload = (dataListRowValues(14))

      _EnableLetterMailMerge = (dataListRowValues(15))

      _EnableLabelMailMerge = (dataListRowValues(16))

      _EnableMultipleLetterMailMerge = (dataListRowValues(17))

      ' The last column read, at index 18.
      _ParameterSetName = (dataListRowValues(18))

    End Sub
  End Class

  ''' <summary>
  ''' Filter for the status list. Its three enum properties are value types and are never Nothing,
  ''' so they are always copied into the built parameters.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class BusinessProcessStatusListFilterData

    ''' <summary>
    ''' The only Guid filter, and unset by default, so it is left out unless the caller assigns it.
    ''' </summary>
    Private _FilterBusinessProcessInstanceID As Global.System.Nullable(Of Global.System.Guid)

    ''' <summary>
    ''' No initializer, so it starts at the enum's zero value, Completed. It is therefore sent as
    ''' Completed unless the caller changes it.
    ''' </summary>
    Private _StatusCode As BusinessProcessStatusListFilterData.StatusCodeVALUES

    ''' <summary>
    ''' Initialised to _100 because the enum's zero value matches no member. A new filter asks for
    ''' 100 rows.
    ''' </summary>
    Private _RowsToReturn As BusinessProcessStatusListFilterData.RowsToReturnVALUES = BusinessProcessStatusListFilterData.RowsToReturnVALUES._100

    ''' <summary>
    ''' Explicitly set to All_Dates (1). Without it, the default zero value would be Specific_Date.
    ''' </summary>
    Private _StartedDateRangeType As BusinessProcessStatusListFilterData.StartedDateRangeTypeVALUES = BusinessProcessStatusListFilterData.StartedDateRangeTypeVALUES.All_Dates

    ''' <summary>
    ''' Nullable, so it is only sent when set. With the default All_Dates range it can stay unset.
    ''' </summary>
    Private _StartedDateSpecificDate As Global.System.Nullable(Of Global.System.DateTime)

    Public Property FilterBusinessProcessInstanceID() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _FilterBusinessProcessInstanceID
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
        _FilterBusinessProcessInstanceID = value
      End Set
    End Property

    Public Property StatusCode() As BusinessProcessStatusListFilterData.StatusCodeVALUES
      Get
        Return _StatusCode
      End Get
      Set(ByVal value As BusinessProcessStatusListFilterData.StatusCodeVALUES)
        _StatusCode = value
      End Set
    End Property

    Public Property RowsToReturn() As BusinessProcessStatusListFilterData.RowsToReturnVALUES
      Get
        Return _RowsToReturn
      End Get
      Set(ByVal value As BusinessProcessStatusListFilterData.RowsToReturnVALUES)
        _RowsToReturn = value
      End Set
    End Property

    Public Property StartedDateRangeType() As BusinessProcessStatusListFilterData.StartedDateRangeTypeVALUES
      Get
        Return _StartedDateRangeType
      End Get
      Set(ByVal value As BusinessProcessStatusListFilterData.StartedDateRangeTypeVALUES)
        _StartedDateRangeType = value
      End Set
    End Property

    Public Property StartedDateSpecificDate() As Global.System.Nullable(Of Global.System.DateTime)
      Get
        Return _StartedDateSpecificDate
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
        _StartedDateSpecificDate = value
      End Set
    End Property

    ''' <summary>
    ''' For a new filter, this yields StatusCode Completed, RowsToReturn _100 and
    ''' StartedDateRangeType All_Dates, while the Guid and date stay out. Three values are present,
    ''' so the item is returned, not Nothing.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem

      Dim filterDataFormItem As New DataFormItem
      Dim filterValue As Object = Nothing
      ' A Nullable Guid without a value boxes to Nothing here, so this name is added only when the
      ' caller set an instance ID.
      filterValue = Me.FilterBusinessProcessInstanceID : filterDataFormItem.SetValueIfNotNull("FilterBusinessProcessInstanceID", filterValue)
      ' An enum boxes to a non-Nothing object whatever its numeric value, so StatusCode is always
      ' passed on.
      filterValue = Me.StatusCode : filterDataFormItem.SetValueIfNotNull("StatusCode", filterValue)
      filterValue = Me.RowsToReturn : filterDataFormItem.SetValueIfNotNull("RowsToReturn", filterValue)
      filterValue = Me.StartedDateRangeType : filterDataFormItem.SetValueIfNotNull("StartedDateRangeType", filterValue)
      ' Added only when a date is assigned.
      filterValue = Me.StartedDateSpecificDate : filterDataFormItem.SetValueIfNotNull("StartedDateSpecificDate", filterValue)

      ' In practice never true for this filter, because the three enum values above are always
      ' present.
      If filterDataFormItem.Values Is Nothing OrElse filterDataFormItem.Values.Count = 0 Then
        Return Nothing
      Else
        Return filterDataFormItem
      End If

    End Function

    ''' <summary>
    ''' Each member's numeric value equals the row count in its name, for example _250 = 250. The
    ''' leading underscore is needed because an identifier cannot start with a digit.
    ''' </summary>
    Public Enum RowsToReturnVALUES As Int32
      _50 = 50
      _100 = 100
      _250 = 250
      _500 = 500
      _1000 = 1000
    End Enum

    ''' <summary>
    ''' Members are not numbered in declaration order, and the numbers form the value placed in the
    ''' filter. Renumbering a member changes what the list receives.
    ''' </summary>
    Public Enum StartedDateRangeTypeVALUES As Int32
      All_Dates = 1
      ''' <summary>
      ''' Zero, and therefore the value any uninitialised field of this type would hold. This is why
      ''' _StartedDateRangeType has an explicit initializer.
      ''' </summary>
      Specific_Date = 0
      Today = 2
      This_Week = 5
      This_Month = 6
      ''' <summary>
      ''' Number kept exactly as declared. It does not follow the spacing of the other members.
      ''' </summary>
      This_Quarter = 43
      This_Year = 7
    End Enum

    ''' <summary>
    ''' Completed is the zero member, and therefore the default for a filter whose StatusCode is
    ''' never set.
    ''' </summary>
    Public Enum StatusCodeVALUES As Int32
      Completed = 0
      Running = 1
      Did_Not_Finish = 2
    End Enum

  End Class

  ''' <summary>
  ''' Static accessor for the catalog browser list, keyed by the Guid set in its Shared constructor.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class CatalogBrowserList

    Private Sub New()
      ' not called
    End Sub

    ''' <summary>
    ''' Assigned only in Shared Sub New.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Set to a lambda in Shared Sub New. GetListRows uses it to build each CatalogBrowserListRow.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CatalogBrowserListRow)

    Private Shared Function CreateListRow(ByVal rowValues As String()) As CatalogBrowserListRow
      Return New CatalogBrowserListRow(rowValues)
    End Function

    ''' <summary>
    ''' Returns a new request bound to the catalog browser SpecId, for callers that want to adjust
    ''' it before loading.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest

      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Applies the CatalogBrowserListFilterData if one is given, then delegates to the request
    ''' overload.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As CatalogBrowserListFilterData) As CatalogBrowserListRow()

      Dim request As DataListLoadRequest = CatalogBrowserList.CreateRequest(provider)

      If filter IsNot Nothing Then
        request.Parameters = filter.BuildDataFormItemForFilter()
      End If

      Return CatalogBrowserList.GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Passes the request and the row factory to DataListServices.GetListRows and returns its typed
    ''' array.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As CatalogBrowserListRow()

      Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
    End Function

    ''' <summary>
    ''' Runs once before first use, so SpecId and the row factory are ready for every caller.
    ''' </summary>
    Shared Sub New()
      _specId = New Guid("c1fab59c-a39d-4bcc-9221-e23fa909e9be")

      ' Calls the Friend row constructor for each raw string array.
      _rowFactoryDelegate = Function(rowValues As String()) New CatalogBrowserListRow(rowValues)

    End Sub
  End Class

  ''' <summary>
  ''' Typed row for the catalog browser list. Most columns stay strings. Only ID at index 5 and
  ''' Loaded at index 13 are converted.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   <Serializable()> _
   Public NotInheritable Class CatalogBrowserListRow

    ''' <summary>
    ''' Position 0 in the raw row.
    ''' </summary>
    Private _Name As Global.System.String

    Private _Type As Global.System.String

    Private _Description As Global.System.String

    Private _Source As Global.System.String

    Private _Author As Global.System.String

    ''' <summary>
    ''' Position 5, parsed with DataListStringValueToGuid. It is the only Guid among otherwise
    ''' string columns.
    ''' </summary>
    Private _ID As Global.System.Guid

    Private _SourceType As Global.System.String

    Private _ItemType As Global.System.String

    Private _ItemResourceName As Global.System.String

    Private _HasDependencies As Global.System.String

    Private _ReportDeployLocation As Global.System.String

    Private _ReportFileName As Global.System.String

    Private _ImageKey As Global.System.String

    ''' <summary>
    ''' Position 13, parsed with DataListStringValueToBool, so unlike HasDependencies it is a real
    ''' Boolean.
    ''' </summary>
    Private _Loaded As Boolean

    ''' <summary>
    ''' Position 14, copied without conversion.
    ''' </summary>
    Private _ItemTypeCode As String

    Public Property Name() As Global.System.String
      Get
        Return _Name
      End Get
      Set(ByVal value As Global.System.String)
        _Name = value
      End Set
    End Property

    Public Property Type() As Global.System.String
      Get
        Return _Type
      End Get
      Set(ByVal value As Global.System.String)
        _Type = value
      End Set
    End Property

    Public Property Description() As Global.System.String
      Get
        Return _Description
      End Get
      Set(ByVal value As Global.System.String)
        _Description = value
      End Set
    End Property

    Public Property Source() As Global.System.String
      Get
        Return _Source
      End Get
      Set(ByVal value As Global.System.String)
        _Source = value
      End Set
    End Property

    Public Property Author() As Global.System.String
      Get
        Return _Author
      End Get
      Set(ByVal value As Global.System.String)
        _Author = value
      End Set
    End Property

    Public Property ID() As Global.System.Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As Global.System.Guid)
        _ID = value
      End Set
    End Property

    Public Property SourceType() As Global.System.String
      Get
        Return _SourceType
      End Get
      Set(ByVal value As Global.System.String)
        _SourceType = value
      End Set
    End Property

    Public Property ItemType() As Global.System.String
      Get
        Return _ItemType
      End Get
      Set(ByVal value As Global.System.String)
        _ItemType = value
      End Set
    End Property

    Public Property ItemResourceName() As Global.System.String
      Get
        Return _ItemResourceName
      End Get
      Set(ByVal value As Global.System.String)
        _ItemResourceName = value
      End Set
    End Property

    Public Property HasDependencies() As Global.System.String
      Get
        Return _HasDependencies
      End Get
      Set(ByVal value As Global.System.String)
        _HasDependencies = value
      End Set
    End Property

    Public Property ReportDeployLocation() As Global.System.String
      Get
        Return _ReportDeployLocation
      End Get
      Set(ByVal value As Global.System.String)
        _ReportDeployLocation = value
      End Set
    End Property

    Public Property ReportFileName() As Global.System.String
      Get
        Return _ReportFileName
      End Get
      Set(ByVal value As Global.System.String)
        _ReportFileName = value
      End Set
    End Property

    Public Property ImageKey() As Global.System.String
      Get
        Return _ImageKey
      End Get
      Set(ByVal value As Global.System.String)
        _ImageKey = value
      End Set
    End Property

    Public Property Loaded() As Boolean
      Get
        Return _Loaded
      End Get
      Set(ByVal value As Boolean)
        _Loaded = value
      End Set
    End Property

    Public Property ItemTypeCode() As String
      Get
        Return _ItemTypeCode
      End Get
      Set(ByVal value As String)
        _ItemTypeCode = value
      End Set
    End Property

    ''' <summary>
    ''' Parameterless constructor for building rows by hand. ID stays Guid.Empty, Loaded stays False
    ''' and the strings stay Nothing.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Friend constructor used by the factory delegate. Positions are fixed, so the service's
    ''' column order must match the indexes below.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues() As String)
      MyBase.New()

      ' Called with 14, the raw values and the browser list SpecId. Reads below reach index 14.
      DataListServices.ValidateDataListOutputColumnCount(14, dataListRowValues, CatalogBrowserList.SpecId)

      ' Positions 0 to 4 are plain strings, copied as sent.
      _Name = (dataListRowValues(0))

      _Type = (dataListRowValues(1))

      _Description = (dataListRowValues(2))

      _Source = (dataListRowValues(3))

      _Author = (dataListRowValues(4))

      ' Index 5 is the only Guid column in this row. Swapping it with a neighbouring string column
      ' would send text to the Guid converter.
      _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5))

      _SourceType = (dataListRowValues(6))

      _ItemType = (dataListRowValues(7))

      _ItemResourceName = (dataListRowValues(8))

      _HasDependencies = (dataListRowValues(9))

      _ReportDeployLocation = (dataListRowValues(10))

      _ReportFileName = (dataListRowValues(11))

      _ImageKey = (dataListRowValues(12))

      ' Converted to Boolean. The other flag-like column, HasDependencies at index 9, stays text.
      _Loaded = DataListUtility.DataListStringValueToBool(dataListRowValues(13))

      ' The last column read, index 14, assigned directly without the parentheses used on the
      ' other lines, with the same effect.
      _ItemTypeCode = dataListRowValues(14)

    End Sub
  End Class

  ''' <summary>
  ''' Filter for the catalog browser list. All four properties are nullable or reference types, so a
  ''' new instance yields no parameters at all.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   <Serializable()> _
   Public NotInheritable Class CatalogBrowserListFilterData

    Private _ITEMTYPE As Global.System.String

    Private _SOURCE As Global.System.String

    Private _AUTHOR As Global.System.String

    ''' <summary>
    ''' Nullable Boolean, so the filter can leave it out entirely, not only send True or False.
    ''' </summary>
    Private _EXCLUDEDLOADEDITEMS As Global.System.Nullable(Of Boolean)

    Public Property ITEMTYPE() As Global.System.String
      Get
        Return _ITEMTYPE
      End Get
      Set(ByVal value As Global.System.String)
        _ITEMTYPE = value
      End Set
    End Property

    Public Property SOURCE() As Global.System.String
      Get
        Return _SOURCE
      End Get
      Set(ByVal value As Global.System.String)
        _SOURCE = value
      End Set
    End Property

    Public Property AUTHOR() As Global.System.String
      Get
        Return _AUTHOR
      End Get
      Set(ByVal value As Global.System.String)
        _AUTHOR = value
      End Set
    End Property

    Public Property EXCLUDEDLOADEDITEMS() As Global.System.Nullable(Of Boolean)
      Get
        Return _EXCLUDEDLOADEDITEMS
      End Get
      Set(ByVal value As Global.System.Nullable(Of Boolean))
        _EXCLUDEDLOADEDITEMS = value
      End Set
    End Property

    ''' <summary>
    ''' Sends only the properties the caller set. With none set it returns Nothing, and GetRows then
    ''' stores Nothing in request.Parameters.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem

      Dim filterDataFormItem As New DataFormItem
      Dim filterValue As Object = Nothing
      ' The three string filters are passed on only when they are not Nothing.
      filterValue = Me.ITEMTYPE : filterDataFormItem.SetValueIfNotNull("ITEMTYPE", filterValue)
      filterValue = Me.SOURCE : filterDataFormItem.SetValueIfNotNull("SOURCE", filterValue)
      filterValue = Me.AUTHOR : filterDataFormItem.SetValueIfNotNull("AUTHOR", filterValue)
      ' A Nullable Boolean without a value boxes to Nothing and is skipped. False is sent because
      ' it is a value.
      filterValue = Me.EXCLUDEDLOADEDITEMS : filterDataFormItem.SetValueIfNotNull("EXCLUDEDLOADEDITEMS", filterValue)

      ' Collapses an item with no values to Nothing, matching the other filters in this file.
      If filterDataFormItem.Values Is Nothing OrElse filterDataFormItem.Values.Count = 0 Then
        Return Nothing
      Else
        Return filterDataFormItem
      End If

    End Function

  End Class

  ''' <summary>
  ''' Static accessor for the catalog item list. It follows the same SpecId-plus-factory pattern as
  ''' the other accessors.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class CatalogItemDataList

    Private Sub New()
      ' not called
    End Sub

    ''' <summary>
    ''' Set once in the Shared constructor at the end of this class.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Builds CatalogItemDataListRow objects from raw string arrays during GetListRows.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CatalogItemDataListRow)

    Private Shared Function CreateListRow(ByVal rowValues As String()) As CatalogItemDataListRow
      Return New CatalogItemDataListRow(rowValues)
    End Function

    ''' <summary>
    ''' Creates a request tied to this list's SpecId.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Copies the filter's parameters into the request when a filter is given, then loads through
    ''' the request overload.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As CatalogItemDataListFilterData) As CatalogItemDataListRow()

      Dim request As DataListLoadRequest = CatalogItemDataList.CreateRequest(provider)

      If filter IsNot Nothing Then
        request.Parameters = filter.BuildDataFormItemForFilter()
      End If

      Return CatalogItemDataList.GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Returns the array produced by GetListRows, built row by row with _rowFactoryDelegate.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As CatalogItemDataListRow()

      Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)

    End Function

    ''' <summary>
    ''' Sets SpecId and the factory before any Shared member of this class is first used.
    ''' </summary>
    Shared Sub New()
      _specId = New Guid("9b9314e2-9693-46ae-9887-117fabe80e00")
      _rowFactoryDelegate = Function(rowValues As String()) New CatalogItemDataListRow(rowValues)
    End Sub

  End Class

  ''' <summary>
  ''' Typed row for the catalog item list. ITEMTYPE arrives as text and is stored as Int32, and the
  ''' two Guid columns are parsed.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
  Public NotInheritable Class CatalogItemDataListRow

    'CATALOGITEM.ID
    '0
    'Guid
    Private _ID As Global.System.Guid

    'CATALOGITEM.NAME
    '1
    'String
    Private _SPECNAME As Global.System.String

    'CATALOGITEM.ASSEMBLYNAME
    '2
    'String
    Private _SPEC As Global.System.String

    'CATALOGITEM.ITEMTYPE
    '3
    'Int32
    Private _ITEMTYPE As Int32

    'CATALOGITEM.RECORDTYPEID
    '4
    'Guid
    Private _RECORDTYPEID As Global.System.Guid

    'CATALOGITEM.RECORDTYPENAME
    '5
    'String
    Private _RECORDTYPENAME As Global.System.String


    'CATALOGITEM.ID
    '0
    'Guid
    Public Property ID() As Global.System.Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As Global.System.Guid)
        _ID = value
      End Set
    End Property

    'CATALOGITEM.NAME
    '1
    'String
    Public Property SPECNAME() As Global.System.String
      Get
        Return _SPECNAME
      End Get
      Set(ByVal value As Global.System.String)
        _SPECNAME = value
      End Set
    End Property

    'CATALOGITEM.ASSEMBLYNAME
    '2
    'String
    Public Property SPEC() As Global.System.String
      Get
        Return _SPEC
      End Get
      Set(ByVal value As Global.System.String)
        _SPEC = value
      End Set
    End Property

    'CATALOGITEM.ITEMTYPE
    '3
    'Int32
    Public Property ITEMTYPE() As Int32
      Get
        Return _ITEMTYPE
      End Get
      Set(ByVal value As Int32)
        _ITEMTYPE = value
      End Set
    End Property

    'CATALOGITEM.RECORDTYPEID
    '4
    'Guid
    Public Property RECORDTYPEID() As Global.System.Guid
      Get
        Return _RECORDTYPEID
      End Get
      Set(ByVal value As Global.System.Guid)
        _RECORDTYPEID = value
      End Set
    End Property

    'CATALOGITEM.RECORDTYPENAME
    '5
    'String
    Public Property RECORDTYPENAME() As Global.System.String
      Get
        Return _RECORDTYPENAME
      End Get
      Set(ByVal value As Global.System.String)
        _RECORDTYPENAME = value
      End Set
    End Property


    ''' <summary>
    ''' Parameterless constructor, leaving ID and RECORDTYPEID as Guid.Empty and ITEMTYPE as 0.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Reads positions 0 to 5 in fixed order. Indexes 0 and 4 go through the Guid converter and
    ''' index 3 through the int converter.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues() As String)
      MyBase.New()

      ' Called with 5, the raw array and the catalog item SpecId before any column is read. The
      ' reads below use indexes 0 through 5.
      DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, CatalogItemDataList.SpecId)

      'CATALOGITEM.ID
      '0
      'Guid
      _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))

      'CATALOGITEM.NAME
      '1
      'String
      _SPECNAME = (dataListRowValues(1))

      'CATALOGITEM.ASSEMBLYNAME
      '2
      'String
      _SPEC = (dataListRowValues(2))

      'CATALOGITEM.ITEMTYPE
      '3
      'Int32
      _ITEMTYPE = DataListUtility.DataListStringValueToInt(dataListRowValues(3))

      'CATALOGITEM.RECORDTYPEID
      '4
      'Guid
      _RECORDTYPEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(4))

      'CATALOGITEM.RECORDTYPENAME
      '5
      'String
      _RECORDTYPENAME = (dataListRowValues(5))

    End Sub
  End Class

  ''' <summary>
  ''' Filter for the catalog item list, with two optional value-type parameters.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
 <Serializable()> _
 Public NotInheritable Class CatalogItemDataListFilterData

    ''' <summary>
    ''' Nullable Guid, sent under the name RECORDTYPE only when it has a value.
    ''' </summary>
    Private _RECORDTYPE As Global.System.Nullable(Of Global.System.Guid)

    ''' <summary>
    ''' Nullable Int32, so 0 is sent as a real value, while an unset value is left out.
    ''' </summary>
    Private _ITEMTYPE As Global.System.Nullable(Of Global.System.Int32)

    Public Property RECORDTYPE() As Global.System.Nullable(Of Global.System.Guid)
      Get
        Return _RECORDTYPE
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
        _RECORDTYPE = value
      End Set
    End Property

    Public Property ITEMTYPE() As Global.System.Nullable(Of Global.System.Int32)
      Get
        Return _ITEMTYPE
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
        _ITEMTYPE = value
      End Set
    End Property


    ''' <summary>
    ''' Builds at most two parameters, RECORDTYPE and ITEMTYPE, and returns Nothing when neither is
    ''' set.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem

      Dim filterDataFormItem As New DataFormItem
      Dim filterValue As Object = Nothing
      ' Boxing an empty Nullable gives Nothing, so this call adds nothing unless RECORDTYPE was
      ' assigned.
      filterValue = Me.RECORDTYPE : filterDataFormItem.SetValueIfNotNull("RECORDTYPE", filterValue)
      filterValue = Me.ITEMTYPE : filterDataFormItem.SetValueIfNotNull("ITEMTYPE", filterValue)

      ' With both properties unset, the result is Nothing, and GetRows places Nothing in
      ' request.Parameters.
      If filterDataFormItem.Values Is Nothing OrElse filterDataFormItem.Values.Count = 0 Then
        Return Nothing
      Else
        Return filterDataFormItem
      End If

    End Function

  End Class

  ''' <summary>
  ''' Static accessor for a single catalog item list, with the same request and factory flow as
  ''' CatalogItemDataList but its own SpecId.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class CatalogSingleItemDataList

    Private Sub New()
      ' not called
    End Sub

    ''' <summary>
    ''' Assigned once in the Shared constructor below.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Assigned in the Shared constructor. GetListRows uses it to turn each raw row into a
    ''' CatalogSingleItemDataListRow.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CatalogSingleItemDataListRow)

    Private Shared Function CreateListRow(ByVal rowValues As String()) As CatalogSingleItemDataListRow
      Return New CatalogSingleItemDataListRow(rowValues)
    End Function

    ''' <summary>
    ''' Returns a new request bound to this list's SpecId.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
      Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Applies the filter's parameters when a filter is given, then loads through the request
    ''' overload.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As CatalogSingleItemDataListFilterData) As CatalogSingleItemDataListRow()

      Dim request As DataListLoadRequest = CatalogSingleItemDataList.CreateRequest(provider)

      If filter IsNot Nothing Then
        request.Parameters = filter.BuildDataFormItemForFilter()
      End If

      Return CatalogSingleItemDataList.GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Passes the request and the factory to DataListServices.GetListRows.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As CatalogSingleItemDataListRow()

      Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
    End Function


    ''' <summary>
    ''' Runs once before first use and sets both Shared fields read by CreateRequest and GetRows.
    ''' </summary>
    Shared Sub New()
      _specId = New Guid("1a643b8b-9396-40db-92af-cd6e6ef2df85")
      _rowFactoryDelegate = Function(rowValues As String()) New CatalogSingleItemDataListRow(rowValues)
    End Sub

  End Class

End Namespace
