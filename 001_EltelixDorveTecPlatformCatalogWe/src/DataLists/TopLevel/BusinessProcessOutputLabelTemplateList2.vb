Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Collections.Generic
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebApiClient

Namespace DataLists.TopLevel
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class BusinessProcessOutputLabelTemplateList2
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return BusinessProcessOutputLabelTemplateList2._specId
      End Get
    End Property
    Private Shared Function CreateListRow(ByVal rowValues As System.String()) As BusinessProcessOutputLabelTemplateList2Row
      Return New BusinessProcessOutputLabelTemplateList2Row(rowValues)
    End Function
    ''' <summary>
    ''' Initializes a default request object for the data list
    ''' </summary>
    ''' <param name="provider">A <see cref="DorveTecWebServiceProvider"/>.</param>
    ''' <returns>A DataListLoadRequest object. This object can be further modified by the developer to specify list parameters or optional columns.</returns>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return DataListServices.CreateDataListLoadRequest(provider, BusinessProcessOutputLabelTemplateList2.SpecId)
    End Function
    ''' <summary>
    ''' Loads all of the rows for the list based on the parameters specified in the filter data object.
    ''' </summary>
    ''' <param name="provider">A <see cref="DorveTecWebServiceProvider"/>.</param>
    ''' <returns>An array of BusinessProcessOutputLabelTemplateList2Row objects.</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As BusinessProcessOutputLabelTemplateList2FilterData) As BusinessProcessOutputLabelTemplateList2Row()
      ' Without a filter, the request keeps the parameters CreateRequest set.
      Dim request As ServiceProxy.DataListLoadRequest = BusinessProcessOutputLabelTemplateList2.CreateRequest(provider)
      If filter IsNot Nothing Then
        ' This can replace the default parameters with Nothing when the filter builds no item.
        request.Parameters = filter.BuildDataFormItemForFilter()
      End If
      Return BusinessProcessOutputLabelTemplateList2.GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Loads all of the rows for the list based on the request options specified.
    ''' </summary>
    ''' <returns>An array of BusinessProcessOutputLabelTemplateList2Row objects.</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As BusinessProcessOutputLabelTemplateList2Row()
      Return DataListServices.GetListRows(Of BusinessProcessOutputLabelTemplateList2Row)(provider, _rowFactoryDelegate, request)
    End Function
    ''' <summary>
    ''' Private so the class cannot be instantiated; every member is Shared.
    ''' </summary>
    Private Sub New()
      MyBase.New
    End Sub
    Private Shared ReadOnly _specId As System.Guid
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of BusinessProcessOutputLabelTemplateList2Row) = AddressOf CreateListRow
  End Class
  ''' <summary>
  ''' Represents a row in the DataList.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <Global.System.SerializableAttribute()>
  Public NotInheritable Class BusinessProcessOutputLabelTemplateList2Row
    ''' <summary>
    ''' Rows carry two Guids: the row ID from column 0 and WORDTEMPLATEID from column 1.
    ''' </summary>
    Private _ID As System.Guid
    Private _WORDTEMPLATEID As System.Guid
    Private _NAME As System.String
    Private _RECORDS As System.Int32
    Public Property ID() As System.Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As System.Guid)
        _ID = value
      End Set
    End Property
    Public Property WORDTEMPLATEID() As System.Guid
      Get
        Return _WORDTEMPLATEID
      End Get
      Set(ByVal value As System.Guid)
        _WORDTEMPLATEID = value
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
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New
      ' Count 3 matches the last index read (columns 0 to 3). Change both together.
      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, BusinessProcessOutputLabelTemplateList2.SpecId)
      Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me._WORDTEMPLATEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
      Me._NAME = dataListRowValues(2)
      ' RECORDS is converted to Int32, while NAME stays as the raw column string.
      Me._RECORDS = DataListUtility.DataListStringValueToInt(dataListRowValues(3))
    End Sub
  End Class
End Namespace
