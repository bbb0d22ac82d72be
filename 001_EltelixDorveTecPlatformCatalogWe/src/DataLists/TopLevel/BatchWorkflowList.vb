Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Collections.Generic
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebApiClient
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
  ''' <summary>
  ''' This list has no filter type. Callers who need parameters set them on a request from
  ''' CreateRequest and use the request overload.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class BatchWorkflowList
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return BatchWorkflowList._specId
      End Get
    End Property
    Private Shared Function CreateListRow(ByVal rowValues As System.String()) As BatchWorkflowListRow
      Return New BatchWorkflowListRow(rowValues)
    End Function
    ''' <summary>
    ''' Initializes a default request object for the data list
    ''' </summary>
    ''' <param name="provider">A <see cref="DorveTecWebServiceProvider"/>.</param>
    ''' <returns>A DataListLoadRequest object. This object can be further modified by the developer to specify list parameters or optional columns.</returns>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return DataListServices.CreateDataListLoadRequest(provider, BatchWorkflowList.SpecId)
    End Function
    ''' <summary>
    ''' Loads all of the rows for the list.
    ''' </summary>
    ''' <param name="provider">A <see cref="DorveTecWebServiceProvider"/>.</param>
    ''' <returns>An array of BatchWorkflowListRow objects.</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As BatchWorkflowListRow()
      ' The one-argument overload sends the default request unchanged.
      Dim request As ServiceProxy.DataListLoadRequest = BatchWorkflowList.CreateRequest(provider)
      Return BatchWorkflowList.GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Loads all of the rows for the list based on the request options specified.
    ''' </summary>
    ''' <returns>An array of BatchWorkflowListRow objects.</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As BatchWorkflowListRow()
      Return DataListServices.GetListRows(Of BatchWorkflowListRow)(provider, _rowFactoryDelegate, request)
    End Function
    ''' <summary>
    ''' Private so the class cannot be instantiated; every member is Shared.
    ''' </summary>
    Private Sub New()
      MyBase.New
    End Sub
    Private Shared ReadOnly _specId As System.Guid
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of BatchWorkflowListRow) = AddressOf CreateListRow
  End Class
  ''' <summary>
  ''' Represents a row in the DataList.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <Global.System.SerializableAttribute()>
  Public NotInheritable Class BatchWorkflowListRow
    Private _ID As System.Guid
    Private _NAME As System.String
    Private _BATCHTYPE As System.String
    Public Property ID() As System.Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As System.Guid)
        _ID = value
      End Set
    End Property
    Public Property NAME() As System.String
      Get
        Return _NAME
      End Get
      Set(ByVal value As System.String)
        _NAME = value
      End Set
    End Property
    Public Property BATCHTYPE() As System.String
      Get
        Return _BATCHTYPE
      End Get
      Set(ByVal value As System.String)
        _BATCHTYPE = value
      End Set
    End Property
    Public Sub New()
      MyBase.New
    End Sub
    ''' <summary>
    ''' Rows are filled from list output only inside this assembly. The public constructor leaves ID
    ''' empty and NAME and BATCHTYPE as Nothing.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New
      ' Count 2 matches the last index read (columns 0 to 2). Change both together.
      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, BatchWorkflowList.SpecId)
      Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me._NAME = dataListRowValues(1)
      ' BATCHTYPE is kept as the raw column string, with no conversion.
      Me._BATCHTYPE = dataListRowValues(2)
    End Sub
  End Class
  ''' <summary>
  ''' A separate list with its own SpecId and row type. Its rows carry only ID and NAME, with no
  ''' BATCHTYPE.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class BatchWorkflowList2
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return BatchWorkflowList2._specId
      End Get
    End Property
    Private Shared Function CreateListRow(ByVal rowValues As System.String()) As BatchWorkflowList2Row
      Return New BatchWorkflowList2Row(rowValues)
    End Function
    ''' <summary>
    ''' Initializes a default request object for the data list
    ''' </summary>
    ''' <param name="provider">A <see cref="DorveTecWebServiceProvider"/>.</param>
    ''' <returns>A DataListLoadRequest object. This object can be further modified by the developer to specify list parameters or optional columns.</returns>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return DataListServices.CreateDataListLoadRequest(provider, BatchWorkflowList2.SpecId)
    End Function
    ''' <summary>
    ''' Loads all of the rows for the list.
    ''' </summary>
    ''' <param name="provider">A <see cref="DorveTecWebServiceProvider"/>.</param>
    ''' <returns>An array of BatchWorkflowList2Row objects.</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As BatchWorkflowList2Row()
      ' As with BatchWorkflowList, there is no filter overload, so this request goes out exactly
      ' as CreateRequest built it.
      Dim request As ServiceProxy.DataListLoadRequest = BatchWorkflowList2.CreateRequest(provider)
      Return BatchWorkflowList2.GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Loads all of the rows for the list based on the request options specified.
    ''' </summary>
    ''' <returns>An array of BatchWorkflowList2Row objects.</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As BatchWorkflowList2Row()
      Return DataListServices.GetListRows(Of BatchWorkflowList2Row)(provider, _rowFactoryDelegate, request)
    End Function
    Private Sub New()
      MyBase.New
    End Sub
    Private Shared ReadOnly _specId As System.Guid
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of BatchWorkflowList2Row) = AddressOf CreateListRow
  End Class
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <Global.System.SerializableAttribute()>
  Public NotInheritable Class BatchWorkflowList2Row
    Private _ID As System.Guid
    Private _NAME As System.String
    Public Property ID() As System.Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As System.Guid)
        _ID = value
      End Set
    End Property
    Public Property NAME() As System.String
      Get
        Return _NAME
      End Get
      Set(ByVal value As System.String)
        _NAME = value
      End Set
    End Property
    Public Sub New()
      MyBase.New
    End Sub
    ''' <summary>
    ''' Only code in this assembly calls this. The public constructor leaves ID empty and NAME
    ''' Nothing.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New
      ' Count 1 matches the last index read (columns 0 and 1). Change both together.
      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, BatchWorkflowList2.SpecId)
      Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me._NAME = dataListRowValues(1)
    End Sub
  End Class
End Namespace
