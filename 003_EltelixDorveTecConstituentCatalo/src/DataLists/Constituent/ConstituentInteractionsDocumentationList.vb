Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.ComponentModel

Namespace DataLists.Constituent
''' <summary>
''' Use this filter when retrieving rows from the <see cref="ConstituentInteractionsDocumentationList" />.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <System.Serializable()> _
  Public NotInheritable Class ConstituentInteractionsDocumentationListFilterData
    
  ''' <summary>
  ''' A non-nullable enum. If unset it is Note (0), and it is always boxed into a value when
  ''' parameters are built.
  ''' </summary>
  Public Property DOCUMENTATIONTYPECODE() As ConstituentInteractionsDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES
  
  ''' <summary>
  ''' TITLE is the only value in this filter that can be Nothing.
  ''' </summary>
  Public Property TITLE() As String
  
  ''' <summary>
  ''' Defaults to All_Sites (0). As a value type, it is never Nothing when boxed.
  ''' </summary>
  Public Property SITEFILTERMODE() As ConstituentInteractionsDocumentationListFilterData.SITEFILTERMODEVALUES = ConstituentInteractionsDocumentationListFilterData.SITEFILTERMODEVALUES.All_Sites
  
  
  ''' <summary>
  ''' DOCUMENTATIONTYPECODE and SITEFILTERMODE always produce a value, so only TITLE can be left
  ''' out.
  ''' </summary>
  Friend Function BuildDataFormItemForFilter() As DataFormItem
    
    Dim filterData As New DataFormItem
    Dim val As Object = Nothing
    
    val = DOCUMENTATIONTYPECODE
    filterData.SetValueIfNotNull("DOCUMENTATIONTYPECODE", val)
    
    val = TITLE
    filterData.SetValueIfNotNull("TITLE", val)
    
    val = SITEFILTERMODE
    filterData.SetValueIfNotNull("SITEFILTERMODE", val)
    
      If filterData.Values Is Nothing OrElse filterData.Values.Count = 0 Then
      Return Nothing
    End If

    Return filterData

  End Function
  
    ''' <summary>
    ''' The row's DocumentationTypeCode is a Byte and is not mapped to this enum.
    ''' </summary>
    Public enum DOCUMENTATIONTYPECODEVALUES

    Note = 0

    Link = 1

    Attachment = 2

      End enum
  
    ''' <summary>
    ''' The member names are used as they stand, including My_SiteS_Branch.
    ''' </summary>
    Public enum SITEFILTERMODEVALUES

    All_Sites = 0

    My_Site = 1

    My_SiteS_Branch = 2

    Selected_Sites = 3

      End enum

End Class

''' <summary>
''' An object that represents a list of ConstituentInteractionsDocumentation Data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionsDocumentationList

  ''' <summary>
  ''' Identifies this list. CreateRequest puts it on each request, and the column check receives it
  ''' when rows are built.
  ''' </summary>
  Private Shared ReadOnly _specId As New System.Guid("7f99f05f-cba6-4a02-9205-06b5f6e51c2b")
  ''' <summary>
  ''' Created once and shared by every load.
  ''' </summary>
  Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentInteractionsDocumentationListRow) = AddressOf CreateListRow

  ''' <summary>
  ''' Private because every member is Shared and the class is never instantiated.
  ''' </summary>
  Private Sub New()
  End Sub

  ''' <summary>
  ''' The spec ID for this DataList
  ''' </summary>    
  Public Shared ReadOnly Property SpecId() As System.Guid
    Get
      Return _specId
    End Get
  End Property
  
  ''' <summary>
  ''' Creates rows. 
  ''' </summary>
  ''' <param name="rowValues">The row values to create the row with</param>
  ''' <returns>
  ''' A <see cref="ConstituentInteractionsDocumentationListRow" />
  ''' </returns>    
  Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentInteractionsDocumentationListRow
    Return New ConstituentInteractionsDocumentationListRow(rowValues)
  End Function

  ''' <summary>
  ''' Creates a DataListLoadRequest. 
  ''' </summary>    
  ''' <param name="provider">Optionally provide a custom web service provider instead of using the default provider configured in appsettings.xml.</param>
  ''' <returns>
  ''' A new <see cref="ServiceProxy.DataListLoadRequest" />
  ''' </returns>    
  Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
    Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
  End Function
   
  ''' <summary>
  ''' Loads an array of <see cref="ConstituentInteractionsDocumentationListRow" /> for this DataList.
  ''' </summary>
  ''' <param name="provider">Optionally provide a custom web service provider instead of using the default provider configured in appsettings.xml.</param>
  ''' <param name="recordID">The get the data for</param>
  ''' <param name="filter">The filter used when loading rows. Optionally provide a <see cref="ConstituentInteractionsDocumentationListFilterData" /> object or null.</param>
  ''' <returns>
  ''' An array of <see cref="ConstituentInteractionsDocumentationListRow" />. This will be an empty array if no rows were loaded.
  ''' </returns>  
  Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentInteractionsDocumentationListFilterData) As ConstituentInteractionsDocumentationListRow()
  
    ' Null or empty throws ArgumentException before a request is created. A whitespace-only ID is
    ' not rejected here.
    If String.IsNullOrEmpty(recordID) Then
      Throw New ArgumentException("recordID is required for this datalist.", "recordID")
    End If
    Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
    request.ContextRecordID = recordID
    ' With no filter, Parameters stays as CreateRequest left it. A filter object always adds the
    ' two enum values.
    If filter IsNot Nothing Then request.Parameters = filter.BuildDataFormItemForFilter()
    Return GetRows(provider, request)

  End Function  
  
  ''' <summary>
  ''' Loads an array of <see cref="ConstituentInteractionsDocumentationListRow" /> for this DataList.
  ''' </summary>
  ''' <param name="provider">Optionally provide a custom web service provider instead of using the default provider configured in appsettings.xml.</param>
  ''' <param name="request">The <see cref="ServiceProxy.DataListLoadRequest" /> that specifies the DataList spec and parameters.</param>
  ''' <returns>
  ''' An array of <see cref="ConstituentInteractionsDocumentationListRow" />. This will be an empty array if no rows were loaded.
  ''' </returns>    
  Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentInteractionsDocumentationListRow()
    ' Pass a request from CreateRequest so that its SpecId matches the column layout this row
    ' factory reads.
    Return DataListServices.GetListRows(Of ConstituentInteractionsDocumentationListRow)(provider, _rowFactoryDelegate, request)
  End Function

End Class

''' <summary>
''' An object that represents a row of ConstituentInteractionsDocumentation data. 
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.Serializable()> _
Public NotInheritable Class ConstituentInteractionsDocumentationListRow
        
  '''<summary>
  ''' Column name [ID]
  '''</summary>
  Public Property [ID]() As System.Guid
  
  '''<summary>
  ''' Column name [ViewFormID]
  '''</summary>
  Public Property [ViewFormID]() As System.Guid
  
  '''<summary>
  ''' Column name [Interaction_ID]
  '''</summary>
  Public Property [Interaction_ID]() As System.Guid
  
  '''<summary>
  ''' Column name [Interaction_Objective]
  '''</summary>
  Public Property [Interaction_Objective]() As String
  
  '''<summary>
  ''' Column name [Prospect_Plan]
  '''</summary>
  Public Property [Prospect_Plan]() As String
  
  '''<summary>
  ''' Column name [DocumentationTypeCode]
  '''</summary>
  Public Property [DocumentationTypeCode]() As Byte
  
  '''<summary>
  ''' Column name [Media_URL]
  '''</summary>
  Public Property [Media_URL]() As String
  
  '''<summary>
  ''' Column name [File_Name]
  '''</summary>
  Public Property [File_Name]() As String
  
  '''<summary>
  ''' Column name [File_Field_ID]
  '''</summary>
  Public Property [File_Field_ID]() As String
  
  '''<summary>
  ''' Column name [Documentation_type]
  '''</summary>
  Public Property [Documentation_type]() As String
  
  '''<summary>
  ''' Column name [Date]
  '''</summary>
  Public Property [Date]() As Nullable(Of Date)
  
  '''<summary>
  ''' Column name [Type]
  '''</summary>
  Public Property [Type]() As String
  
  '''<summary>
  ''' Column name [Title]
  '''</summary>
  Public Property [Title]() As String
  
  '''<summary>
  ''' Column name [Author]
  '''</summary>
  Public Property [Author]() As String
  
  '''<summary>
  ''' Column name [Entered_by]
  '''</summary>
  Public Property [Entered_by]() As String
  
  '''<summary>
  ''' Column name [IsInteraction]
  '''</summary>
  Public Property [IsInteraction]() As Boolean
  
  '''<summary>
  ''' Column name [IsStep]
  '''</summary>
  Public Property [IsStep]() As Boolean
  
  Public Sub New()
  End Sub

  ''' <summary>
  ''' Internal constructor to create a row based on data list output values.
  ''' </summary>
  ''' <param name="dataListRowValues">The values to use when creating this row.</param>    
  Friend Sub New(ByVal dataListRowValues As String())
    
    ' Values are read by position, so the index order below must match the spec's output column
    ' order.
    DataListServices.ValidateDataListOutputColumnCount(16, dataListRowValues, ConstituentInteractionsDocumentationList.SpecId)
        
    Me.[ID] = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
    
    Me.[ViewFormID] = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
    
    Me.[Interaction_ID] = DataListUtility.DataListStringValueToGuid(dataListRowValues(2))
    
    Me.[Interaction_Objective] = dataListRowValues(3)
    
    Me.[Prospect_Plan] = dataListRowValues(4)
    
    ' Kept as a Byte and not turned into DOCUMENTATIONTYPECODEVALUES. Compare it against the
    ' enum's numeric values.
    Me.[DocumentationTypeCode] = DataListUtility.DataListStringValueToByte(dataListRowValues(5))  
    
    Me.[Media_URL] = dataListRowValues(6)
    
    Me.[File_Name] = dataListRowValues(7)
    
    ' File_Field_ID is a string column, unlike the Guid IDs above, so it is not parsed.
    Me.[File_Field_ID] = dataListRowValues(8)
    
    Me.[Documentation_type] = dataListRowValues(9)
    
    ' Date is nullable, so a documentation row may have no date.
    Me.[Date] = DataListUtility.DataListStringValueToDate(dataListRowValues(10))  
    
    Me.[Type] = dataListRowValues(11)
    
    Me.[Title] = dataListRowValues(12)
    
    Me.[Author] = dataListRowValues(13)
    
    Me.[Entered_by] = dataListRowValues(14)
    
    ' IsInteraction and IsStep are plain Booleans with no missing state.
    Me.[IsInteraction] = DataListUtility.DataListStringValueToBool(dataListRowValues(15))
    
    Me.[IsStep] = DataListUtility.DataListStringValueToBool(dataListRowValues(16))
    
  End Sub
        
End Class

End Namespace
