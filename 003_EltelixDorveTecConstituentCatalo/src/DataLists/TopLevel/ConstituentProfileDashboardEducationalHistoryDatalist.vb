Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

   ''' <summary>
   ''' Entry point for the education history list. It has only Shared members and is never
   ''' instantiated.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardEducationalHistoryDatalist
      'Makes sure there are no unnecessary default constructors.
      Private Sub New()
      End Sub

      ''' <summary>
      ''' Shared and ReadOnly. This one value identifies the list in CreateRequest and in the row's
      ''' column-count check.
      ''' </summary>
      Private Shared ReadOnly _specId As Guid
      ''' <summary>
      ''' The catalog identifier that can be passed to the DataListService WCF service to retrieve the list data.
      ''' </summary>
      ''' <value>The specification identifier.</value>
      Public Shared ReadOnly Property SpecId() As Guid
         Get
            Return _specId
         End Get
      End Property

      'Factory method used by GetRows that creates the correct list row type.
      Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardEducationalHistoryDatalistRow
         ' The string-to-type conversion for all sixteen columns happens in the row's Friend
         ' constructor.
         Return New ConstituentProfileDashboardEducationalHistoryDatalistRow(rowValues)
      End Function

      ''' <summary>
      ''' Passed to GetListRows to build one typed row for each returned string array.
      ''' </summary>
      Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardEducationalHistoryDatalistRow) = AddressOf CreateListRow

      ''' <summary>
      ''' Create a ConstituentProfileDashboardEducationalHistoryDatalist request.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <remark>This method creates a request object that can be passed into the <see cref="GetRows(DorveTecWebServiceProvider, DataListLoadRequest)"/> 
      ''' method.</remark>
      Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
         Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
      End Function

      ''' <summary>
      ''' Load ConstituentProfileDashboardEducationalHistoryDatalist list rows.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <param name="filter">An optional filter object.</param>
      ''' <returns>An array of ConstituentProfileDashboardEducationalHistoryDatalistRow list row objects.</returns>
      ''' <remarks>Use this method if you want to use the default settings for the ConstituentProfileDashboardEducationalHistoryDatalist list. If you want
      ''' to override any of the list settings, use the  <see cref="CreateRequest"/> and  <see cref="GetRows(DorveTecWebServiceProvider, DataListLoadRequest)"/> 
      ''' methods instead, overriding the property values you want to change in the request.</remarks>
      Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardEducationalHistoryDatalistFilterData) As ConstituentProfileDashboardEducationalHistoryDatalistRow()
         ' The request carries this list's spec ID. The filter affects only Parameters.
         Dim request As DataListLoadRequest = CreateRequest(provider)
         ' No filter keeps the default Parameters. A filter with every value unset replaces them
         ' with Nothing.
         If filter IsNot Nothing Then
            request.Parameters = filter.BuildDataFormItemForFilter
         End If
         Return GetRows(provider, request)
      End Function

      ''' <summary>
      ''' Load ConstituentProfileDashboardEducationalHistoryDatalist list data.
      ''' </summary>
      ''' <param name="provider">The web service provider to use for getting the service proxy object.</param>
      ''' <param name="request">Request object that specifies the query parameters for the request.</param>
      ''' <returns>An array of ConstituentProfileDashboardEducationalHistoryDatalistRow list row objects.</returns>
      Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardEducationalHistoryDatalistRow()
         ' The request is sent as given, so changes made after CreateRequest are kept.
         Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
      End Function
   End Class

   ''' <summary>
   ''' One education record of sixteen columns. The parameterless constructor leaves the strings at
   ''' Nothing, ISPRIMARY at False, CONSTITUENCYSTATUSCODE at 0 and the dates at their default.
   ''' </summary>
   <Serializable()> _
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardEducationalHistoryDatalistRow
      Private _NAME As String
      Private _ISPRIMARY As Boolean
      Private _PROGRAM As String
      Private _CONSTITUENCYSTATUS As String
      ''' <summary>
      ''' Held as a Byte, so the code must fit in 0 to 255.
      ''' </summary>
      Private _CONSTITUENCYSTATUSCODE As Byte
      Private _DEGREE As String
      Private _STARTDATE As FuzzyDate
      Private _ENDDATE As FuzzyDate
      ''' <summary>
      ''' Kept as a String even though the name ends in CODE, unlike CONSTITUENCYSTATUSCODE, which
      ''' is numeric.
      ''' </summary>
      Private _EDUCATIONALHISTORYLEVELCODE As String
      ''' <summary>
      ''' CLASSOF and PREFERREDCLASSYEAR are strings, so code that compares them as years must parse
      ''' them first.
      ''' </summary>
      Private _CLASSOF As String
      Private _PREFERREDCLASSYEAR As String
      Private _EDUCATIONALAWARD As String
      Private _EDUCATIONALSOURCE As String
      Private _EDUCATIONALSOURCEDATE As FuzzyDate
      Private _COMMENT As String
      Private _ADDITIONALINFORMATION As String

      ''' <summary>
      ''' Gets or sets the value for the NAME column.
      ''' </summary>
      ''' <value>The name of the school, college, or university that the constituent attended.</value>
      Public Property NAME() As String
         Get
            Return _NAME
         End Get
         Set(ByVal value As String)
            _NAME = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the ISPRIMARY column.
      ''' </summary>
      ''' <value>True if this information about the educational history of the constituent
      ''' comes from a credible source or a known resource.</value>
      Public Property ISPRIMARY() As Boolean
         Get
            Return _ISPRIMARY
         End Get
         Set(ByVal value As Boolean)
            _ISPRIMARY = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the PROGRAM column.
      ''' </summary>
      ''' <value>The area of academic pursuit attended by the constituent.</value>
      Public Property PROGRAM() As String
         Get
            Return _PROGRAM
         End Get
         Set(ByVal value As String)
            _PROGRAM = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the CONSTITUENCYSTATUS column.
      ''' </summary>
      ''' <value>The path of the educational status of the constituent that attended, is currently attending, 
      ''' or expects to attend the school, college, or university.</value>
      Public Property CONSTITUENCYSTATUS() As String
         Get
            Return _CONSTITUENCYSTATUS
         End Get
         Set(ByVal value As String)
            _CONSTITUENCYSTATUS = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the CONSTITUENCYSTATUSCODE column.
      ''' </summary>
      ''' <value>The educational status code of the constituent that attended, is currently 
      ''' attending, or expects to attend the school, college, or university.</value>
      Public Property CONSTITUENCYSTATUSCODE() As Byte
         Get
            Return _CONSTITUENCYSTATUSCODE
         End Get
         Set(ByVal value As Byte)
            _CONSTITUENCYSTATUSCODE = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the DEGREE column.
      ''' </summary>
      ''' <value>The degree of study that was earned by the constituent.</value>
      Public Property DEGREE() As String
         Get
            Return _DEGREE
         End Get
         Set(ByVal value As String)
            _DEGREE = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the STARTDATE column.
      ''' </summary>
      ''' <value>The date the constituent began the course of education.</value>
      Public Property STARTDATE() As FuzzyDate
         Get
            Return _STARTDATE
         End Get
         Set(ByVal value As FuzzyDate)
            _STARTDATE = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the ENDDATE column.
      ''' </summary>
      ''' <value>The end date of the course of education.</value>
      Public Property ENDDATE() As FuzzyDate
         Get
            Return _ENDDATE
         End Get
         Set(ByVal value As FuzzyDate)
            _ENDDATE = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the EDUCATIONALHISTORYLEVELCODE column.
      ''' </summary>
      ''' <value>The level of instruction attended by the constituent at the school, college, or university.</value>
      Public Property EDUCATIONALHISTORYLEVELCODE() As String
         Get
            Return _EDUCATIONALHISTORYLEVELCODE
         End Get
         Set(ByVal value As String)
            _EDUCATIONALHISTORYLEVELCODE = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the CLASSOF column.
      ''' </summary>
      ''' <value>The year the constituent expects to graduate or actually graduated.</value>
      Public Property CLASSOF() As String
         Get
            Return _CLASSOF
         End Get
         Set(ByVal value As String)
            _CLASSOF = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the PREFERREDCLASSYEAR column.
      ''' </summary>
      ''' <value>The designated class year of the constituent.</value>
      Public Property PREFERREDCLASSYEAR() As String
         Get
            Return _PREFERREDCLASSYEAR
         End Get
         Set(ByVal value As String)
            _PREFERREDCLASSYEAR = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the EDUCATIONALAWARD column.
      ''' </summary>
      ''' <value>The award earned by the constituent as represented by code. </value>
      Public Property EDUCATIONALAWARD() As String
         Get
            Return _EDUCATIONALAWARD
         End Get
         Set(ByVal value As String)
            _EDUCATIONALAWARD = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the EDUCATIONALSOURCE column.
      ''' </summary>
      ''' <value>The name of the school, college, or university or primary source for information about 
      ''' the educational institution attended by the constituent.</value>
      Public Property EDUCATIONALSOURCE() As String
         Get
            Return _EDUCATIONALSOURCE
         End Get
         Set(ByVal value As String)
            _EDUCATIONALSOURCE = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the EDUCATIONALSOURCEDATE column.
      ''' </summary>
      ''' <value>The date the source was cited in the Edu History row.</value>
      Public Property EDUCATIONALSOURCEDATE() As FuzzyDate
         Get
            Return _EDUCATIONALSOURCEDATE
         End Get
         Set(ByVal value As FuzzyDate)
            _EDUCATIONALSOURCEDATE = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the COMMENT column.
      ''' </summary>
      ''' <value>The comments made by the primary source that recorded the information.</value>
      Public Property [COMMENT]() As String
         Get
            Return _COMMENT
         End Get
         Set(ByVal value As String)
            _COMMENT = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the value for the ADDITIONALINFORMATION column.
      ''' </summary>
      ''' <value>Information that is specific to the course of education.</value>
      Public Property ADDITIONALINFORMATION() As String
         Get
            Return _ADDITIONALINFORMATION
         End Get
         Set(ByVal value As String)
            _ADDITIONALINFORMATION = value
         End Set
      End Property

      'Constructor used by Factory method in the list proxy and by the GetEntityRowWeb method on the entity proxy.
      Public Sub New()
      End Sub

      'Constructor used by Factory method in the list proxy.
      Friend Sub New(ByVal dataListRowValues() As String)
         ' The column count is checked against this list's spec ID before any index is read.
         DataListServices.ValidateDataListOutputColumnCount(15, dataListRowValues, ConstituentProfileDashboardEducationalHistoryDatalist.SpecId)
         ' Indexes follow the server's column order: 0 name, 1 primary flag, 2 program, 3 status,
         ' 4 status code, 5 degree, 6 start, 7 end, 8 level code, 9 class of, 10 preferred class
         ' year, 11 award, 12 source, 13 source date, 14 comment, 15 additional information. Many
         ' neighbouring columns are strings, so a shifted index still compiles and silently puts
         ' values in the wrong property.
         _NAME = dataListRowValues(0)
         ' Only this column and the status code go through a non-date converter. The other
         ' non-date columns are raw strings.
         _ISPRIMARY = DataListUtility.DataListStringValueToBool(dataListRowValues(1))
         _PROGRAM = dataListRowValues(2)
         ' The status text at 3 and its code at 4 are separate columns. Nothing here checks that
         ' they agree.
         _CONSTITUENCYSTATUS = dataListRowValues(3)
         _CONSTITUENCYSTATUSCODE = DataListUtility.DataListStringValueToByte(dataListRowValues(4))
         _DEGREE = dataListRowValues(5)
         ' Indexes 6, 7 and 13 are the FuzzyDate columns.
         _STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(6))
         _ENDDATE = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(7))
         _EDUCATIONALHISTORYLEVELCODE = dataListRowValues(8)
         _CLASSOF = dataListRowValues(9)
         _PREFERREDCLASSYEAR = dataListRowValues(10)
         _EDUCATIONALAWARD = dataListRowValues(11)
         _EDUCATIONALSOURCE = dataListRowValues(12)
         ' Parsed the same way as STARTDATE and ENDDATE.
         _EDUCATIONALSOURCEDATE = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(13))
         _COMMENT = dataListRowValues(14)
         _ADDITIONALINFORMATION = dataListRowValues(15)
      End Sub

   End Class


   ''' <summary>
   ''' Filter with the same two keys as the other profile lists.
   ''' </summary>
   <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentProfileDashboardEducationalHistoryDatalistFilterData
      Private _CONSTITUENTID As Nullable(Of Guid)
      Private _ISVISIBLE As Nullable(Of Boolean)

      ''' <summary>
      ''' Gets or sets the CONSTITUENTID filter value.
      ''' </summary>
      ''' <value>The system-generated primary key for the constituent.</value>
      Public Property CONSTITUENTID() As Nullable(Of Guid)
         Get
            Return _CONSTITUENTID
         End Get
         Set(ByVal value As Nullable(Of Guid))
            _CONSTITUENTID = value
         End Set
      End Property

      ''' <summary>
      ''' Gets or sets the ISVISIBLE filter value.
      ''' </summary>
      ''' <value>True if constituency is visible. By default, all constituencies are considered to be visible, 
      ''' except Top Donor and Not-Top Donor, which are considered to be not visible. Only constituencies 
      ''' that are visible are displayed in the UI or in a query.</value>
      Public Property ISVISIBLE() As Nullable(Of Boolean)
         Get
            Return _ISVISIBLE
         End Get
         Set(ByVal value As Nullable(Of Boolean))
            _ISVISIBLE = value
         End Set
      End Property


      Friend Function BuildDataFormItemForFilter() As DataFormItem
         Dim filterData As New DataFormItem()
         Dim tempValue As Object = Nothing


         ' An unset Nullable boxes to Nothing, so it reaches SetValueIfNotNull as Nothing.
         tempValue = CONSTITUENTID
         ' The key is the server parameter name and must match it exactly.
         filterData.SetValueIfNotNull("CONSTITUENTID", tempValue)
         tempValue = ISVISIBLE
         filterData.SetValueIfNotNull("ISVISIBLE", tempValue)

         ' OrElse short-circuits, so Count is not read on Nothing. An empty filter returns
         ' Nothing, so no parameters are sent.
         If filterData.Values Is Nothing OrElse filterData.Values.Count = 0 Then
            Return Nothing
         Else
            Return filterData
         End If
      End Function

   End Class
End Namespace
