' Loads a data list through the web service and turns each returned row of strings into a row
' object holding a text value and a record count. CreateRequest builds a request tied to SpecId.
' The filter overload of GetRows puts the filter's DataFormItem into request.Parameters and hands
' off to the request overload. That overload calls DataListServices.GetListRows with a shared
' factory delegate, which points at CreateListRow and so at the Friend row constructor. The filter
' carries a status Guid, a table key and a column name.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebApiClient
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
  ''' <summary>
  ''' Apart from the Private constructor, which blocks instances, every member is Shared.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class BusinessProcessExportMultipleFilesPreviewList
    ''' <summary>
    ''' Passed both when creating requests and by the row constructor when validating the column
    ''' count.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return BusinessProcessExportMultipleFilesPreviewList._specId
      End Get
    End Property
    ''' <summary>
    ''' Matches DataListRowFactoryDelegate so GetListRows can build one row object from each string
    ''' array it receives.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As System.String()) As BusinessProcessExportMultipleFilesPreviewListRow
      Return New BusinessProcessExportMultipleFilesPreviewListRow(rowValues)
    End Function
    ''' <summary>
    ''' Initializes a default request object for the data list
    ''' </summary>
    ''' <param name="provider">A <see cref="DorveTecWebServiceProvider"/>.</param>
    ''' <returns>A DataListLoadRequest object. This object can be further modified by the developer to specify list parameters or optional columns.</returns>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return DataListServices.CreateDataListLoadRequest(provider, BusinessProcessExportMultipleFilesPreviewList.SpecId)
    End Function
    ''' <summary>
    ''' Loads all of the rows for the list based on the parameters specified in the filter data object.
    ''' </summary>
    ''' <param name="provider">A <see cref="DorveTecWebServiceProvider"/>.</param>
    ''' <returns>An array of BusinessProcessExportMultipleFilesPreviewListRow objects.</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As BusinessProcessExportMultipleFilesPreviewListFilterData) As BusinessProcessExportMultipleFilesPreviewListRow()
      Dim request As ServiceProxy.DataListLoadRequest = BusinessProcessExportMultipleFilesPreviewList.CreateRequest(provider)
      ' A Nothing filter leaves the default request as created. A filter with no values still
      ' assigns here, setting Parameters to Nothing because BuildDataFormItemForFilter returns
      ' Nothing in that case.
      If filter IsNot Nothing Then
        request.Parameters = filter.BuildDataFormItemForFilter()
      End If
      Return BusinessProcessExportMultipleFilesPreviewList.GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Loads all of the rows for the list based on the request options specified.
    ''' </summary>
    ''' <returns>An array of BusinessProcessExportMultipleFilesPreviewListRow objects.</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As BusinessProcessExportMultipleFilesPreviewListRow()
      ' Callers needing optional columns or other settings can change the object returned by
      ' CreateRequest and pass it here directly, skipping the filter class.
      Return DataListServices.GetListRows(Of BusinessProcessExportMultipleFilesPreviewListRow)(provider, _rowFactoryDelegate, request)
    End Function
    Private Sub New()
      MyBase.New
    End Sub
    Private Shared ReadOnly _specId As System.Guid
    ''' <summary>
    ''' Initialized once per type, so every GetRows call reuses the same delegate instance.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of BusinessProcessExportMultipleFilesPreviewListRow) = AddressOf CreateListRow
  End Class
  ''' <summary>
  ''' Represents a row in the DataList.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <Global.System.SerializableAttribute()>
  Public NotInheritable Class BusinessProcessExportMultipleFilesPreviewListRow
    Private _VALUE As System.String
    Private _RECORDS As System.Int32
    Public Property VALUE() As System.String
      Get
        Return _VALUE
      End Get
      Set(ByVal value As System.String)
        _VALUE = value
      End Set
    End Property
    Public Property RECORDS() As System.Int32
      Get
        Return _RECORDS
      End Get
      Set(ByVal value As System.Int32)
        _RECORDS = value
      End Set
    End Property
    Public Sub New()
      MyBase.New
    End Sub
    ''' <summary>
    ''' Validation runs first. The body then reads positions 0 and 1, so the array needs at least
    ''' two entries.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New
      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, BusinessProcessExportMultipleFilesPreviewList.SpecId)
      Me._VALUE = dataListRowValues(0)
      ' VALUE is kept as received, while RECORDS is parsed from text into Int32 by
      ' DataListUtility.
      Me._RECORDS = DataListUtility.DataListStringValueToInt(dataListRowValues(1))
    End Sub
  End Class
  ''' <summary>
  ''' Represents the filter data used to populate a list
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <Global.System.SerializableAttribute()>
  Public NotInheritable Class BusinessProcessExportMultipleFilesPreviewListFilterData
    ''' <summary>
    ''' Nullable so an unset status Guid boxes to Nothing instead of to a Guid value.
    ''' </summary>
    Private _BUSINESSPROCESSSTATUSID As System.Nullable(Of System.Guid)
    Private _TABLEKEY As System.String
    Private _COLUMNNAME As System.String
    Public Property BUSINESSPROCESSSTATUSID() As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESSPROCESSSTATUSID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        _BUSINESSPROCESSSTATUSID = value
      End Set
    End Property
    Public Property TABLEKEY() As System.String
      Get
        Return _TABLEKEY
      End Get
      Set(ByVal value As System.String)
        _TABLEKEY = value
      End Set
    End Property
    Public Property COLUMNNAME() As System.String
      Get
        Return _COLUMNNAME
      End Get
      Set(ByVal value As System.String)
        _COLUMNNAME = value
      End Set
    End Property
    ''' <summary>
    ''' Marks the constructor as non-user code, so the debugger steps over it by default.
    ''' </summary>
    <DebuggerNonUserCodeAttribute()>
    Public Sub New()
      MyBase.New
    End Sub
    ''' <summary>
    ''' Each setting is boxed into filterValue and handed to SetValueIfNotNull under its key. When
    ''' all three are unset, every value passed is Nothing, and the check below returns Nothing if
    ''' the item ended up with no values.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim copy As DataFormItem = New DataFormItem
      Dim filterValue As Object = Nothing
      filterValue = Me.BUSINESSPROCESSSTATUSID
      copy.SetValueIfNotNull("BUSINESSPROCESSSTATUSID", filterValue)
      filterValue = Me.TABLEKEY
      copy.SetValueIfNotNull("TABLEKEY", filterValue)
      filterValue = Me.COLUMNNAME
      copy.SetValueIfNotNull("COLUMNNAME", filterValue)
      If ((copy.Values Is Nothing) _
                  OrElse (copy.Values.Count = 0)) Then
        Return Nothing
      End If
      Return copy
    End Function
  End Class
End Namespace
