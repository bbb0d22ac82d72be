Namespace DataLists.TopLevel

  '<summary> This class defines the filter which will be applied to the AdHocQueryList </summary>
  <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class AdHocQueryListFilterData

    '<summary> Gets or sets the filter value that will be used for the NAME column.</summary>
    Public Property NAME() As String
    '<summary> Gets or sets the filter value that will be used for the RECORDTYPEID column.</summary>
    Public Property RECORDTYPEID() As Nullable(Of System.Guid)
    '<summary> Gets or sets the filter value that will be used for the QUERYCATEGORYCODEID column.</summary>
    Public Property QUERYCATEGORYCODEID() As Nullable(Of System.Guid)
    '<summary> Gets or sets the filter value that will be used for the ONLYSHOWMYQUERIES column.</summary>
    Public Property ONLYSHOWMYQUERIES() As Nullable(Of Boolean)
    '<summary> Gets or sets the filter value that will be used for the SITEFILTERMODE column.</summary>
    Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites

    '<summary> Represents the possible values for the SITEFILTERMODE field.</summary>
    Public Enum SITEFILTERMODEVALUES

      ' Represents the 'All sites' option. 
      All_Sites = 0
      ' Represents the 'My Site' option. 
      My_Site = 1
      ' Represents the 'My Site's Branch' option. 
      My_SiteS_Branch = 2
      ' Represents the 'One or more sites' option. 
      Selected_Sites = 3
    End Enum

    '<summary> Gets or sets the filter value that will be used for the INCLUDEFOLDERS column.</summary>
    Public Property INCLUDEFOLDERS() As Nullable(Of Boolean) = False
    '<summary> Gets or sets the filter value that will be used for the ONLYSHOWMOBILIZED column.</summary>
    Public Property ONLYSHOWMOBILIZED() As Nullable(Of Boolean)
#Region " DataForms Related "

    ''<summary> This function returns the filter as a DataFormItem object </summary>
    ''<returns> A DataFormItem object representing the filter. Nothing if no filter properties were set. </returns>
    Friend Function BuildDataFormItemForFilter() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' A new item is built on every call, so it does not share state with earlier results.
      Dim filter As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' Add the values
      Dim o As Object = Nothing
      ' An unset NAME is Nothing, and an unset nullable property boxes to Nothing, so
      ' SetValueIfNotNull receives Nothing for each property left unset.
      o = Me.NAME
      filter.SetValueIfNotNull("NAME", o)
      o = Me.RECORDTYPEID
      filter.SetValueIfNotNull("RECORDTYPEID", o)
      o = Me.QUERYCATEGORYCODEID
      filter.SetValueIfNotNull("QUERYCATEGORYCODEID", o)
      o = Me.ONLYSHOWMYQUERIES
      filter.SetValueIfNotNull("ONLYSHOWMYQUERIES", o)
      ' SITEFILTERMODE is a non-nullable enum that defaults to All_Sites, so o is never Nothing
      ' here. For example, a new filter passes All_Sites, which is 0.
      o = Me.SITEFILTERMODE
      filter.SetValueIfNotNull("SITEFILTERMODE", o)
      ' INCLUDEFOLDERS defaults to False rather than an empty Nullable, so a new filter passes
      ' False here unless the caller sets it to Nothing.
      o = Me.INCLUDEFOLDERS
      filter.SetValueIfNotNull("INCLUDEFOLDERS", o)
      o = Me.ONLYSHOWMOBILIZED
      filter.SetValueIfNotNull("ONLYSHOWMOBILIZED", o)
      ' Get the values collection and if there is anything in it then return the filter, else return nothing
      If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
        ' Returning Nothing lets callers tell that no value went into the item.
        Return Nothing
      Else
        Return filter
      End If
    End Function

#End Region 'DataForms Related

  End Class

  '<summary> This is the class which defines the list </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Partial Public NotInheritable Class AdHocQueryReportList

    ''' <summary>
    ''' The constructor is private so that this list is never instantiated. Every member is Shared.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Every request built by this class carries this list identifier. Changing it retargets all
    ''' calls.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{fe60bff9-f6a6-4bfc-af92-bf815d1c98d6}")
    ' Define the delegate to create the strongly typed row
    Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of AdHocQueryReportListRow) = New Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of AdHocQueryReportListRow)(AddressOf AdHocQueryReportList.CreateListRow)

    'Gets the SpecId for AdHocQueryReportList
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return AdHocQueryReportList._specId
      End Get
    End Property

    Private Shared Function CreateListRow(ByVal rowValues() As String) As AdHocQueryReportListRow
      Return New AdHocQueryReportListRow(rowValues)
    End Function

    ' Creates the empty request
    Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      ' Visual Basic names are case-insensitive, so this SpecId is the same property that the
      ' other lists reach as specId.
      Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ' Gets the rows
    Public Overloads Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As AdHocQueryReportListRow()
      ' The request has no parameters, so this fetches the list unfiltered.
      Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      Return GetRows(provider, request)
    End Function

    ' Gets the rows
    Public Overloads Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As AdHocQueryReportListRow()
      Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of AdHocQueryReportListRow)(provider, AdHocQueryReportList._rowFactoryDelegate, request)
    End Function

  End Class

  '<summary> This is the class which defines a row in the list </summary>
  <System.Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Partial Public NotInheritable Class AdHocQueryReportListRow

    ''' <summary>
    ''' Initializes a new instance of the AdHocQueryReportListRow class.
    ''' </summary>
    Public Sub New()
      ' This leaves ID at Guid.Empty and NAME and DESCRIPTION at Nothing.
      MyBase.New()
    End Sub
    ''' <summary>
    ''' Initializes a new instance of the AdHocQueryReportListRow class.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues() As String)

      ' Ensure the datalink provider returned the expected number of columns
      Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, AdHocQueryReportList.SpecId)

      ' Indices 0 through 2 are read, so the array must hold at least three values, or an
      ' IndexOutOfRangeException is thrown. Columns are matched by position.
      Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me._NAME = dataListRowValues(1)
      Me._DESCRIPTION = dataListRowValues(2)
    End Sub

    Private _ID As System.Guid
    Private _NAME As String
    Private _DESCRIPTION As String

    Public Property ID() As System.Guid
      Get
        Return Me._ID
      End Get
      Set(ByVal value As Global.System.Guid)
        Me._ID = value
      End Set
    End Property

    Public Property NAME() As String
      Get
        Return Me._NAME
      End Get
      Set(ByVal value As Global.System.String)
        Me._NAME = value
      End Set
    End Property

    Public Property DESCRIPTION() As String
      Get
        Return Me._DESCRIPTION
      End Get
      Set(ByVal value As Global.System.String)
        Me._DESCRIPTION = value
      End Set
    End Property

  End Class


End Namespace
