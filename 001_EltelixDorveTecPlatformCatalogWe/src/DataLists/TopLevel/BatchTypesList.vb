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
  ''' Static entry point for the batch types list. It holds no state beyond the spec id and the row
  ''' factory.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class BatchTypesList
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return BatchTypesList._specId
      End Get
    End Property
    Private Shared Function CreateListRow(ByVal rowValues As System.String()) As BatchTypesListRow
      Return New BatchTypesListRow(rowValues)
    End Function
    ''' <summary>
    ''' Initializes a default request object for the data list
    ''' </summary>
    ''' <param name="provider">A <see cref="DorveTecWebServiceProvider"/>.</param>
    ''' <returns>A DataListLoadRequest object. This object can be further modified by the developer to specify list parameters or optional columns.</returns>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      ' The request is tied to this list only through SpecId.
      Return DataListServices.CreateDataListLoadRequest(provider, BatchTypesList.SpecId)
    End Function
    ''' <summary>
    ''' Loads all of the rows for the list based on the parameters specified in the filter data object.
    ''' </summary>
    ''' <param name="provider">A <see cref="DorveTecWebServiceProvider"/>.</param>
    ''' <returns>An array of BatchTypesListRow objects.</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As BatchTypesListFilterData) As BatchTypesListRow()
      ' When filter is Nothing, the request keeps whatever parameters CreateRequest gave it.
      Dim request As ServiceProxy.DataListLoadRequest = BatchTypesList.CreateRequest(provider)
      If filter IsNot Nothing Then
        ' This can set Parameters to Nothing, because a filter with no stored value builds no
        ' item.
        request.Parameters = filter.BuildDataFormItemForFilter()
      End If
      Return BatchTypesList.GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Loads all of the rows for the list based on the request options specified.
    ''' </summary>
    ''' <returns>An array of BatchTypesListRow objects.</returns>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As BatchTypesListRow()
      Return DataListServices.GetListRows(Of BatchTypesListRow)(provider, _rowFactoryDelegate, request)
    End Function
    ''' <summary>
    ''' Private so the class cannot be instantiated; every member is Shared.
    ''' </summary>
    Private Sub New()
      MyBase.New
    End Sub
    Private Shared ReadOnly _specId As System.Guid
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of BatchTypesListRow) = AddressOf CreateListRow
  End Class
  ''' <summary>
  ''' Represents a row in the DataList.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <Global.System.SerializableAttribute()>
  Public NotInheritable Class BatchTypesListRow
    Private _ID As System.Guid
    Private _Name As System.String
    Private _Description As System.String
    Private _Category As System.String
    Public Property ID() As System.Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As System.Guid)
        _ID = value
      End Set
    End Property
    Public Property Name() As System.String
      Get
        Return _Name
      End Get
      Set(ByVal value As System.String)
        _Name = value
      End Set
    End Property
    Public Property Description() As System.String
      Get
        Return _Description
      End Get
      Set(ByVal value As System.String)
        _Description = value
      End Set
    End Property
    Public Property Category() As System.String
      Get
        Return _Category
      End Get
      Set(ByVal value As System.String)
        _Category = value
      End Set
    End Property
    Public Sub New()
      MyBase.New
    End Sub
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New
      ' Count 3 matches the last index read (columns 0 to 3). Change both together.
      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, BatchTypesList.SpecId)
      Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me._Name = dataListRowValues(1)
      Me._Description = dataListRowValues(2)
      Me._Category = dataListRowValues(3)
    End Sub
  End Class
  ''' <summary>
  ''' Represents the filter data used to populate a list
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <Global.System.SerializableAttribute()>
  Public NotInheritable Class BatchTypesListFilterData
    Private _CATEGORY As System.String
    Public Property CATEGORY() As System.String
      Get
        Return _CATEGORY
      End Get
      Set(ByVal value As System.String)
        _CATEGORY = value
      End Set
    End Property
    <DebuggerNonUserCodeAttribute()>
    Public Sub New()
      MyBase.New
    End Sub
    ''' <summary>
    ''' Returns Nothing when CATEGORY stores no value, so an empty filter leaves the request without
    ''' parameters.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim copy As DataFormItem = New DataFormItem
      Dim filterValue As Object = Nothing
      filterValue = Me.CATEGORY
      copy.SetValueIfNotNull("CATEGORY", filterValue)
      If ((copy.Values Is Nothing) _
                  OrElse (copy.Values.Count = 0)) Then
        Return Nothing
      End If
      Return copy
    End Function
  End Class
End Namespace
