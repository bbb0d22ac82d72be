' Typed client wrappers for server data lists, each made of a static list class and a serializable
' row class. A list class holds a shared spec ID and a row factory delegate. Its string-taking
' GetRows rejects a missing record ID, builds a request through CreateRequest, sets
' ContextRecordID and forwards to the request-taking GetRows. That overload hands the provider,
' factory and request to DataListServices.GetListRows. Each row's Friend constructor fills its
' properties by array position, and typed columns go through the DataListUtility converters
' because Option Strict On forbids implicit narrowing from String. ReportSnapshotsList can also
' turn a filter object into request parameters.
Option Strict On

Imports System.CodeDom.Compiler

Namespace DataLists.RecordType

#If False Then ' RecordTypeSmartQueryListRow is built from RecordTypeSmartQueryList.vb
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class RecordTypeSmartQueryListRow
    Private _ID As Guid
    Private _NAME As String
    Private _DESCRIPTION As String
    Private _AUTHOR As String
    Private _SECURITYUIFOLDER As String
    Private _INSTALLED As Boolean
    Public Property ID() As Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As Guid)
        _ID = value
      End Set
    End Property
    Public Property NAME() As String
      Get
        Return _NAME
      End Get
      Set(ByVal value As String)
        _NAME = value
      End Set
    End Property
    Public Property DESCRIPTION() As String
      Get
        Return _DESCRIPTION
      End Get
      Set(ByVal value As String)
        _DESCRIPTION = value
      End Set
    End Property
    Public Property AUTHOR() As String
      Get
        Return _AUTHOR
      End Get
      Set(ByVal value As String)
        _AUTHOR = value
      End Set
    End Property
    Public Property SECURITYUIFOLDER() As String
      Get
        Return _SECURITYUIFOLDER
      End Get
      Set(ByVal value As String)
        _SECURITYUIFOLDER = value
      End Set
    End Property
    Public Property INSTALLED() As Boolean
      Get
        Return _INSTALLED
      End Get
      Set(ByVal value As Boolean)
        _INSTALLED = value
      End Set
    End Property
    Public Sub New()
      MyBase.New()
    End Sub
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New()
      Eltelix.DorveTec.WebApi.DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, RecordTypeSmartQueryList.SpecId)
      _ID = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _NAME = dataListRowValues(1)
      _DESCRIPTION = dataListRowValues(2)
      _AUTHOR = dataListRowValues(3)
      _SECURITYUIFOLDER = dataListRowValues(4)
      _INSTALLED = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataListUtility.DataListStringValueToBool(dataListRowValues(5))
    End Sub
  End Class
#End If

  ''' <summary>
  ''' Static entry point for one data list. Callers never create it; they use CreateRequest and the
  ''' GetRows overloads, and those all read SpecId, so every request built here targets the same
  ''' list.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class SelectionMergeSelectionsDataList
    ''' <summary>
    ''' Shared by every request this class builds and by the row constructor's column check. Being
    ''' Shared ReadOnly, it can be assigned only during type initialization, so all callers in the
    ''' process see one value.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
    ''' <summary>
    ''' Created once when the type initializes. GetListRows receives it so the shared loader can
    ''' turn string arrays into typed rows without calling the Friend row constructor itself.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebApi.DataListRowFactoryDelegate(Of SelectionMergeSelectionsDataListRow) = AddressOf CreateListRow
    ''' <summary>
    ''' The private constructor blocks instantiation, since every member is Shared.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property
    ''' <summary>
    ''' Has the signature the factory delegate needs and only forwards to the Friend constructor, so
    ''' all column parsing stays in the row class.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues() As String) As SelectionMergeSelectionsDataListRow
      Return New SelectionMergeSelectionsDataListRow(rowValues)
    End Function
    ''' <summary>
    ''' Returns a new request bound to SpecId. A caller that needs more than a context record can
    ''' set further fields on it and pass it to the request-taking GetRows.
    ''' </summary>
    Public Overloads Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebApi.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    ''' <summary>
    ''' Path for the common case: check the record ID, build the request, attach the context, then
    ''' delegate, so the service call lives in one overload only.
    ''' </summary>
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal recordID As String) As SelectionMergeSelectionsDataListRow()
      ' Nothing and "" are rejected here, before any request is built or any service is called. A
      ' whitespace-only ID such as " " passes this check unchanged.
      If String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If

      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      ' The context record ID is the only thing this overload adds to the default request, and the
      ' check above makes sure it is never Nothing or empty.
      request.ContextRecordID = recordID

      Return GetRows(provider, request)
    End Function
    ''' <summary>
    ''' Lower-level overload with no record ID check, so a caller passing its own request must set
    ''' ContextRecordID itself.
    ''' </summary>
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As SelectionMergeSelectionsDataListRow()
      ' The provider, this type's shared factory and the request go to the shared loader, and its
      ' typed array is returned unchanged.
      Return Eltelix.DorveTec.WebApi.DataListServices.GetListRows(Of SelectionMergeSelectionsDataListRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class ' SelectionMergeSelectionsDataList

  ''' <summary>
  ''' One result row. The public parameterless constructor and settable properties let code build
  ''' rows without a service call, while loading goes through the Friend constructor.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class SelectionMergeSelectionsDataListRow
    Private _ID As Guid
    Private _NAME As String
    Public Property ID() As Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As Guid)
        _ID = value
      End Set
    End Property
    Public Property NAME() As String
      Get
        Return _NAME
      End Get
      Set(ByVal value As String)
        _NAME = value
      End Set
    End Property
    Public Sub New()
      MyBase.New()
    End Sub
    ''' <summary>
    ''' Reads values by position, so the array's column order must match the order here: position 0
    ''' becomes ID and position 1 becomes NAME.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New()
      ' The expected count and this list's SpecId go to the shared validator before any position
      ' is read.
      Eltelix.DorveTec.WebApi.DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, SelectionMergeSelectionsDataList.SpecId)
      ' ID arrives as a string and must go through the Guid converter, because Option Strict On
      ' allows no implicit cast.
      _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _NAME = dataListRowValues(1)
    End Sub
  End Class

End Namespace

Namespace DataLists.Report

  ''' <summary>
  ''' Follows the same static pattern as the other list classes, here for rows that hold only two
  ''' text columns.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ReportDataRetrievalObjectsList
    Private Shared ReadOnly _specId As Guid
    ''' <summary>
    ''' Points at this class's CreateListRow, which builds ReportDataRetrievalObjectsListRow, and is
    ''' passed to the loader on every call to GetRows.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebApi.DataListRowFactoryDelegate(Of ReportDataRetrievalObjectsListRow) = AddressOf CreateListRow
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property
    Private Shared Function CreateListRow(ByVal rowValues() As String) As ReportDataRetrievalObjectsListRow
      Return New ReportDataRetrievalObjectsListRow(rowValues)
    End Function
    Public Overloads Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebApi.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    ''' <summary>
    ''' Requires a context record. If recordID is Nothing or "", the ArgumentException is thrown
    ''' before CreateRequest runs, so no request object is created.
    ''' </summary>
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal recordID As String) As ReportDataRetrievalObjectsListRow()
      If String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If

      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      request.ContextRecordID = recordID

      Return GetRows(provider, request)
    End Function
    ''' <summary>
    ''' Callers that built and adjusted a request through CreateRequest come straight here. Nothing
    ''' checks the request, so its contents reach the loader exactly as given.
    ''' </summary>
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ReportDataRetrievalObjectsListRow()
      Return Eltelix.DorveTec.WebApi.DataListServices.GetListRows(Of ReportDataRetrievalObjectsListRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class ' ReportDataRetrievalObjectsList

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class ReportDataRetrievalObjectsListRow
    Private _OBJECTNAME As String
    Private _OBJECTTYPE As String
    Public Property OBJECTNAME() As String
      Get
        Return _OBJECTNAME
      End Get
      Set(ByVal value As String)
        _OBJECTNAME = value
      End Set
    End Property
    Public Property OBJECTTYPE() As String
      Get
        Return _OBJECTTYPE
      End Get
      Set(ByVal value As String)
        _OBJECTTYPE = value
      End Set
    End Property
    Public Sub New()
      MyBase.New()
    End Sub
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New()
      ' The validator receives this list's SpecId, so any problem it reports about the values can
      ' be tied to this list.
      Eltelix.DorveTec.WebApi.DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, ReportDataRetrievalObjectsList.SpecId)
      ' Position 0 is the object name and position 1 the object type. Swapping server columns
      ' would swap these two properties silently, because both are strings.
      _OBJECTNAME = dataListRowValues(0)
      _OBJECTTYPE = dataListRowValues(1)
    End Sub
  End Class

  ''' <summary>
  ''' Static wrapper for the linked-reports list. Its members mirror the other list classes, and the
  ''' row it builds carries an ID plus three text columns.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ReportLinkedReportsDataList
    Private Shared ReadOnly _specId As Guid
    ''' <summary>
    ''' Initialized once per type, so every GetRows call on this list reuses the same delegate
    ''' instance.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebApi.DataListRowFactoryDelegate(Of ReportLinkedReportsDataListRow) = AddressOf CreateListRow
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property
    Private Shared Function CreateListRow(ByVal rowValues() As String) As ReportLinkedReportsDataListRow
      Return New ReportLinkedReportsDataListRow(rowValues)
    End Function
    Public Overloads Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebApi.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    ''' <summary>
    ''' The record ID is required. A non-empty value is copied into ContextRecordID and the rest of
    ''' the work is done by the request overload.
    ''' </summary>
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal recordID As String) As ReportLinkedReportsDataListRow()
      If String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If

      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      request.ContextRecordID = recordID

      Return GetRows(provider, request)
    End Function
    ''' <summary>
    ''' Does no validation of its own; any check on the request is left to the shared loader.
    ''' </summary>
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ReportLinkedReportsDataListRow()
      Return Eltelix.DorveTec.WebApi.DataListServices.GetListRows(Of ReportLinkedReportsDataListRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class ' ReportLinkedReportsDataList

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class ReportLinkedReportsDataListRow
    Private _ID As Guid
    Private _Name As String
    Private _Description As String
    Private _Folder As String
    Public Property ID() As Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As Guid)
        _ID = value
      End Set
    End Property
    Public Property Name() As String
      Get
        Return _Name
      End Get
      Set(ByVal value As String)
        _Name = value
      End Set
    End Property
    Public Property Description() As String
      Get
        Return _Description
      End Get
      Set(ByVal value As String)
        _Description = value
      End Set
    End Property
    Public Property Folder() As String
      Get
        Return _Folder
      End Get
      Set(ByVal value As String)
        _Folder = value
      End Set
    End Property
    Public Sub New()
      MyBase.New()
    End Sub
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New()
      ' Column check runs first, keyed by ReportLinkedReportsDataList.SpecId, before positions 0
      ' to 3 are read.
      Eltelix.DorveTec.WebApi.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, ReportLinkedReportsDataList.SpecId)
      ' Position 0 goes through the Guid converter; positions 1, 2 and 3 become Name, Description
      ' and Folder in that order.
      _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _Name = dataListRowValues(1)
      _Description = dataListRowValues(2)
      _Folder = dataListRowValues(3)
    End Sub
  End Class

  ''' <summary>
  ''' Static wrapper for the page-references list. Each call to GetRows produces a new request from
  ''' CreateRequest, so requests are never shared between calls.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ReportPageReferencesList
    Private Shared ReadOnly _specId As Guid
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebApi.DataListRowFactoryDelegate(Of ReportPageReferencesListRow) = AddressOf CreateListRow
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property
    Private Shared Function CreateListRow(ByVal rowValues() As String) As ReportPageReferencesListRow
      Return New ReportPageReferencesListRow(rowValues)
    End Function
    Public Overloads Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebApi.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    ''' <summary>
    ''' Empty or missing record IDs fail fast here, so a caller sees an ArgumentException naming
    ''' recordID rather than a failure from the service.
    ''' </summary>
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal recordID As String) As ReportPageReferencesListRow()
      If String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If

      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      request.ContextRecordID = recordID

      Return GetRows(provider, request)
    End Function
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ReportPageReferencesListRow()
      Return Eltelix.DorveTec.WebApi.DataListServices.GetListRows(Of ReportPageReferencesListRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class ' ReportPageReferencesList

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class ReportPageReferencesListRow
    Private _ID As Guid
    Private _NAME As String
    Private _DESCRIPTION As String
    Private _RECORDTYPE As String
    Private _IMAGEKEY As String
    Public Property ID() As Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As Guid)
        _ID = value
      End Set
    End Property
    Public Property NAME() As String
      Get
        Return _NAME
      End Get
      Set(ByVal value As String)
        _NAME = value
      End Set
    End Property
    Public Property DESCRIPTION() As String
      Get
        Return _DESCRIPTION
      End Get
      Set(ByVal value As String)
        _DESCRIPTION = value
      End Set
    End Property
    Public Property RECORDTYPE() As String
      Get
        Return _RECORDTYPE
      End Get
      Set(ByVal value As String)
        _RECORDTYPE = value
      End Set
    End Property
    Public Property IMAGEKEY() As String
      Get
        Return _IMAGEKEY
      End Get
      Set(ByVal value As String)
        _IMAGEKEY = value
      End Set
    End Property
    Public Sub New()
      MyBase.New()
    End Sub
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New()
      ' The validator is called with the list's SpecId, and only after that do the reads from
      ' position 0 through 4 happen.
      Eltelix.DorveTec.WebApi.DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ReportPageReferencesList.SpecId)
      ' Trace: position 0 is converted to ID, then 1 to NAME, 2 to DESCRIPTION, 3 to RECORDTYPE
      ' and 4 to IMAGEKEY.
      _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _NAME = dataListRowValues(1)
      _DESCRIPTION = dataListRowValues(2)
      _RECORDTYPE = dataListRowValues(3)
      _IMAGEKEY = dataListRowValues(4)
    End Sub
  End Class

  ''' <summary>
  ''' Static wrapper for the report-parameters list. It has the same shared spec ID, factory and
  ''' two-step GetRows flow as its neighbours.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ReportParametersList
    Private Shared ReadOnly _specId As Guid
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebApi.DataListRowFactoryDelegate(Of ReportParametersListRow) = AddressOf CreateListRow
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property
    Private Shared Function CreateListRow(ByVal rowValues() As String) As ReportParametersListRow
      Return New ReportParametersListRow(rowValues)
    End Function
    Public Overloads Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebApi.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    ''' <summary>
    ''' The record ID is checked before CreateRequest is called, so a rejected call makes no use of
    ''' the provider.
    ''' </summary>
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal recordID As String) As ReportParametersListRow()
      If String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If

      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      request.ContextRecordID = recordID

      Return GetRows(provider, request)
    End Function
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ReportParametersListRow()
      Return Eltelix.DorveTec.WebApi.DataListServices.GetListRows(Of ReportParametersListRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class ' ReportParametersList

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class ReportParametersListRow
    Private _FIELDID As String
    Private _CAPTION As String
    Private _DATATYPE As String
    Private _DESCRIPTOR As String
    ''' <summary>
    ''' Held as a Byte, so whatever the converter yields must fit the 0 to 255 range of that type.
    ''' </summary>
    Private _DESCRIPTORTYPE As Byte
    Private _DESCRIPTORID As Guid
    Private _HIDDEN As Boolean
    Private _REQUIRED As Boolean
    Private _READONLY As Boolean
    Private _INSTALLEDPRODUCTSLIST As String
    Private _INSTALLED As Boolean
    Public Property FIELDID() As String
      Get
        Return _FIELDID
      End Get
      Set(ByVal value As String)
        _FIELDID = value
      End Set
    End Property
    Public Property CAPTION() As String
      Get
        Return _CAPTION
      End Get
      Set(ByVal value As String)
        _CAPTION = value
      End Set
    End Property
    Public Property DATATYPE() As String
      Get
        Return _DATATYPE
      End Get
      Set(ByVal value As String)
        _DATATYPE = value
      End Set
    End Property
    Public Property DESCRIPTOR() As String
      Get
        Return _DESCRIPTOR
      End Get
      Set(ByVal value As String)
        _DESCRIPTOR = value
      End Set
    End Property
    Public Property DESCRIPTORTYPE() As Byte
      Get
        Return _DESCRIPTORTYPE
      End Get
      Set(ByVal value As Byte)
        _DESCRIPTORTYPE = value
      End Set
    End Property
    Public Property DESCRIPTORID() As Guid
      Get
        Return _DESCRIPTORID
      End Get
      Set(ByVal value As Guid)
        _DESCRIPTORID = value
      End Set
    End Property
    Public Property HIDDEN() As Boolean
      Get
        Return _HIDDEN
      End Get
      Set(ByVal value As Boolean)
        _HIDDEN = value
      End Set
    End Property
    Public Property REQUIRED() As Boolean
      Get
        Return _REQUIRED
      End Get
      Set(ByVal value As Boolean)
        _REQUIRED = value
      End Set
    End Property
    ''' <summary>
    ''' The brackets escape the ReadOnly keyword so the property can keep the column's name.
    ''' </summary>
    Public Property [READONLY]() As Boolean
      Get
        Return _READONLY
      End Get
      Set(ByVal value As Boolean)
        _READONLY = value
      End Set
    End Property
    Public Property INSTALLEDPRODUCTSLIST() As String
      Get
        Return _INSTALLEDPRODUCTSLIST
      End Get
      Set(ByVal value As String)
        _INSTALLEDPRODUCTSLIST = value
      End Set
    End Property
    Public Property INSTALLED() As Boolean
      Get
        Return _INSTALLED
      End Get
      Set(ByVal value As Boolean)
        _INSTALLED = value
      End Set
    End Property
    Public Sub New()
      MyBase.New()
    End Sub
    ''' <summary>
    ''' Trace of the positions: 0 to 3 are strings, 4 is a Byte, 5 is a Guid, 6 to 8 are the HIDDEN,
    ''' REQUIRED and READONLY flags, 9 is a string and 10 is INSTALLED.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New()
      Eltelix.DorveTec.WebApi.DataListServices.ValidateDataListOutputColumnCount(10, dataListRowValues, ReportParametersList.SpecId)
      _FIELDID = dataListRowValues(0)
      _CAPTION = dataListRowValues(1)
      _DATATYPE = dataListRowValues(2)
      _DESCRIPTOR = dataListRowValues(3)
      ' This is the only Byte column in the file, so it is the only place the Byte converter is
      ' used.
      _DESCRIPTORTYPE = Eltelix.DorveTec.DataListUtility.DataListStringValueToByte(dataListRowValues(4))
      _DESCRIPTORID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(5))
      ' Three consecutive positions, 6, 7 and 8, go through the same Boolean converter, so their
      ' order decides which flag each value sets.
      _HIDDEN = Eltelix.DorveTec.DataListUtility.DataListStringValueToBool(dataListRowValues(6))
      _REQUIRED = Eltelix.DorveTec.DataListUtility.DataListStringValueToBool(dataListRowValues(7))
      _READONLY = Eltelix.DorveTec.DataListUtility.DataListStringValueToBool(dataListRowValues(8))
      ' Kept as a single raw string; nothing here splits or parses it.
      _INSTALLEDPRODUCTSLIST = dataListRowValues(9)
      _INSTALLED = Eltelix.DorveTec.DataListUtility.DataListStringValueToBool(dataListRowValues(10))
    End Sub
  End Class

  ''' <summary>
  ''' Static wrapper for the selection-filters list. Its row pairs a search list ID with descriptive
  ''' text and one flag.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ReportSelectionFiltersList
    Private Shared ReadOnly _specId As Guid
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebApi.DataListRowFactoryDelegate(Of ReportSelectionFiltersListRow) = AddressOf CreateListRow
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property
    Private Shared Function CreateListRow(ByVal rowValues() As String) As ReportSelectionFiltersListRow
      Return New ReportSelectionFiltersListRow(rowValues)
    End Function
    Public Overloads Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebApi.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    ''' <summary>
    ''' A record ID is mandatory. After the check, the flow is CreateRequest, then ContextRecordID,
    ''' then the request overload.
    ''' </summary>
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal recordID As String) As ReportSelectionFiltersListRow()
      If String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If

      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      request.ContextRecordID = recordID

      Return GetRows(provider, request)
    End Function
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ReportSelectionFiltersListRow()
      Return Eltelix.DorveTec.WebApi.DataListServices.GetListRows(Of ReportSelectionFiltersListRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class ' ReportSelectionFiltersList

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class ReportSelectionFiltersListRow
    Private _SEARCHLISTID As Guid
    Private _SEARCHLISTNAME As String
    Private _RECORDTYPENAME As String
    Private _ENABLEQUICKFIND As Boolean
    Private _CAPTION As String
    Public Property SEARCHLISTID() As Guid
      Get
        Return _SEARCHLISTID
      End Get
      Set(ByVal value As Guid)
        _SEARCHLISTID = value
      End Set
    End Property
    Public Property SEARCHLISTNAME() As String
      Get
        Return _SEARCHLISTNAME
      End Get
      Set(ByVal value As String)
        _SEARCHLISTNAME = value
      End Set
    End Property
    Public Property RECORDTYPENAME() As String
      Get
        Return _RECORDTYPENAME
      End Get
      Set(ByVal value As String)
        _RECORDTYPENAME = value
      End Set
    End Property
    Public Property ENABLEQUICKFIND() As Boolean
      Get
        Return _ENABLEQUICKFIND
      End Get
      Set(ByVal value As Boolean)
        _ENABLEQUICKFIND = value
      End Set
    End Property
    Public Property CAPTION() As String
      Get
        Return _CAPTION
      End Get
      Set(ByVal value As String)
        _CAPTION = value
      End Set
    End Property
    Public Sub New()
      MyBase.New()
    End Sub
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New()
      ' The validator runs first with this list's SpecId, before positions 0 to 4 are read.
      Eltelix.DorveTec.WebApi.DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ReportSelectionFiltersList.SpecId)
      _SEARCHLISTID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _SEARCHLISTNAME = dataListRowValues(1)
      _RECORDTYPENAME = dataListRowValues(2)
      ' Position 3 is the only converted value besides the ID, and it becomes ENABLEQUICKFIND.
      _ENABLEQUICKFIND = Eltelix.DorveTec.DataListUtility.DataListStringValueToBool(dataListRowValues(3))
      _CAPTION = dataListRowValues(4)
    End Sub
  End Class

  ''' <summary>
  ''' Static wrapper for the snapshots list. It is the only list here whose record-ID overload also
  ''' accepts a filter.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ReportSnapshotsList
    Private Shared ReadOnly _specId As Guid
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebApi.DataListRowFactoryDelegate(Of ReportSnapshotsListRow) = AddressOf CreateListRow
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property
    Private Shared Function CreateListRow(ByVal rowValues() As String) As ReportSnapshotsListRow
      Return New ReportSnapshotsListRow(rowValues)
    End Function
    Public Overloads Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebApi.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    ''' <summary>
    ''' filter may be Nothing. In that case the request goes out with only the context record set,
    ''' just as in the other lists.
    ''' </summary>
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As Report.ReportSnapshotsListFilterData) As ReportSnapshotsListRow()
      If String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If

      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      request.ContextRecordID = recordID
      ' Skips the filter entirely when none is given, so BuildDataFormItemForFilter is only called
      ' on a real object.
      If (filter IsNot Nothing) Then
        ' BuildDataFormItemForFilter can return Nothing when no filter value was stored.
        ' Parameters is then assigned Nothing rather than an empty item.
        request.Parameters = filter.BuildDataFormItemForFilter
      End If

      Return GetRows(provider, request)
    End Function
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ReportSnapshotsListRow()
      Return Eltelix.DorveTec.WebApi.DataListServices.GetListRows(Of ReportSnapshotsListRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class ' ReportSnapshotsList

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class ReportSnapshotsListRow
    Private _ID As Guid
    Private _HISTORYID As String
    Private _NAME As String
    Private _DESCRIPTION As String
    ''' <summary>
    ''' Nullable, so a row can carry no date. Code reading DATEADDED should check HasValue before
    ''' using Value.
    ''' </summary>
    Private _DATEADDED As Date?
    Public Property ID() As Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As Guid)
        _ID = value
      End Set
    End Property
    Public Property HISTORYID() As String
      Get
        Return _HISTORYID
      End Get
      Set(ByVal value As String)
        _HISTORYID = value
      End Set
    End Property
    Public Property NAME() As String
      Get
        Return _NAME
      End Get
      Set(ByVal value As String)
        _NAME = value
      End Set
    End Property
    Public Property DESCRIPTION() As String
      Get
        Return _DESCRIPTION
      End Get
      Set(ByVal value As String)
        _DESCRIPTION = value
      End Set
    End Property
    Public Property DATEADDED() As Date?
      Get
        Return _DATEADDED
      End Get
      Set(ByVal value As Date?)
        _DATEADDED = value
      End Set
    End Property
    Public Sub New()
      MyBase.New()
    End Sub
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New()
      ' The validator receives ReportSnapshotsList.SpecId before positions 0 to 4 are read.
      Eltelix.DorveTec.WebApi.DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ReportSnapshotsList.SpecId)
      _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _HISTORYID = dataListRowValues(1)
      _NAME = dataListRowValues(2)
      _DESCRIPTION = dataListRowValues(3)
      ' Position 4 goes through the date converter, whose Date? result is stored as is in
      ' DATEADDED.
      _DATEADDED = Eltelix.DorveTec.DataListUtility.DataListStringValueToDate(dataListRowValues(4))
    End Sub
  End Class

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class ReportSnapshotsListFilterData
    Private _SNAPSHOTNAME As String
    ''' <summary>
    ''' The attribute makes the debugger treat this constructor as non-user code, so stepping passes
    ''' over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
      MyBase.New()
    End Sub
    Public Property SNAPSHOTNAME() As String
      Get
        Return _SNAPSHOTNAME
      End Get
      Set(ByVal value As String)
        _SNAPSHOTNAME = value
      End Set
    End Property
    ''' <summary>
    ''' Builds a DataFormItem holding SNAPSHOTNAME under that key, or returns Nothing when the item
    ''' ends up with no values. The Nothing result lets callers leave Parameters unset.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim filter As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim filterValue As Object = Nothing

      ' Passes through an Object variable so the value goes to SetValueIfNotNull without a typed
      ' overload choice.
      filterValue = SNAPSHOTNAME
      filter.SetValueIfNotNull("SNAPSHOTNAME", filterValue)
      ' Covers both an unset and an empty Values collection. For example, if no entry was added,
      ' Count is 0 and the caller gets Nothing rather than an item with no values.
      If ((filter.Values Is Nothing) OrElse (filter.Values.Count = 0)) Then
        Return Nothing
      End If

      ' Reached only when at least one value was stored. With SNAPSHOTNAME set to "Weekly", for
      ' instance, the item carries that value under the key SNAPSHOTNAME.
      Return filter
    End Function ' BuildDataFormItemForFilter
  End Class

  ''' <summary>
  ''' Static wrapper for the task-references list. Its row mixes strings, an Integer and two Guids.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ReportTaskReferencesList
    Private Shared ReadOnly _specId As Guid
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebApi.DataListRowFactoryDelegate(Of ReportTaskReferencesListRow) = AddressOf CreateListRow
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property
    Private Shared Function CreateListRow(ByVal rowValues() As String) As ReportTaskReferencesListRow
      Return New ReportTaskReferencesListRow(rowValues)
    End Function
    Public Overloads Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebApi.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    ''' <summary>
    ''' Rejects Nothing or "" for recordID, then builds the request, sets its context and hands it
    ''' to the request overload.
    ''' </summary>
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal recordID As String) As ReportTaskReferencesListRow()
      If String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If

      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      request.ContextRecordID = recordID

      Return GetRows(provider, request)
    End Function
    ''' <summary>
    ''' Passes the shared factory so every row is built through ReportTaskReferencesListRow's Friend
    ''' constructor.
    ''' </summary>
    Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ReportTaskReferencesListRow()
      Return Eltelix.DorveTec.WebApi.DataListServices.GetListRows(Of ReportTaskReferencesListRow)(provider, _rowFactoryDelegate, request)
    End Function
  End Class ' ReportTaskReferencesList

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class ReportTaskReferencesListRow
    Private _ID As Guid
    Private _NAME As String
    Private _DESCRIPTION As String
    Private _FUNCTIONALAREANAME As String
    Private _TASKGROUP As String
    ''' <summary>
    ''' Stored as an Integer, so the string at position 5 must go through the Integer converter
    ''' under Option Strict On.
    ''' </summary>
    Private _SEQUENCE As Integer
    Private _FUNCTIONALAREAID As Guid
    Private _IMAGEKEY As String
    Public Property ID() As Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As Guid)
        _ID = value
      End Set
    End Property
    Public Property NAME() As String
      Get
        Return _NAME
      End Get
      Set(ByVal value As String)
        _NAME = value
      End Set
    End Property
    Public Property DESCRIPTION() As String
      Get
        Return _DESCRIPTION
      End Get
      Set(ByVal value As String)
        _DESCRIPTION = value
      End Set
    End Property
    Public Property FUNCTIONALAREANAME() As String
      Get
        Return _FUNCTIONALAREANAME
      End Get
      Set(ByVal value As String)
        _FUNCTIONALAREANAME = value
      End Set
    End Property
    Public Property TASKGROUP() As String
      Get
        Return _TASKGROUP
      End Get
      Set(ByVal value As String)
        _TASKGROUP = value
      End Set
    End Property
    Public Property SEQUENCE() As Integer
      Get
        Return _SEQUENCE
      End Get
      Set(ByVal value As Integer)
        _SEQUENCE = value
      End Set
    End Property
    Public Property FUNCTIONALAREAID() As Guid
      Get
        Return _FUNCTIONALAREAID
      End Get
      Set(ByVal value As Guid)
        _FUNCTIONALAREAID = value
      End Set
    End Property
    Public Property IMAGEKEY() As String
      Get
        Return _IMAGEKEY
      End Get
      Set(ByVal value As String)
        _IMAGEKEY = value
      End Set
    End Property
    Public Sub New()
      MyBase.New()
    End Sub
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New()
      ' The validator runs with ReportTaskReferencesList.SpecId before positions 0 to 7 are read.
      Eltelix.DorveTec.WebApi.DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, ReportTaskReferencesList.SpecId)
      ' Trace: 0 becomes ID as a Guid, 1 to 4 become NAME, DESCRIPTION, FUNCTIONALAREANAME and
      ' TASKGROUP, 5 becomes SEQUENCE, 6 becomes FUNCTIONALAREAID and 7 becomes IMAGEKEY.
      _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _NAME = dataListRowValues(1)
      _DESCRIPTION = dataListRowValues(2)
      _FUNCTIONALAREANAME = dataListRowValues(3)
      _TASKGROUP = dataListRowValues(4)
      _SEQUENCE = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(dataListRowValues(5))
      ' A second Guid column, at position 6 and away from the ID at position 0, so inserting a
      ' server column before it would shift which string is converted.
      _FUNCTIONALAREAID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(6))
      _IMAGEKEY = dataListRowValues(7)
    End Sub
  End Class

End Namespace
