' Maps one row of a data list, delivered as an array of strings, onto typed properties, and turns
' optional filter settings into a DataFormItem of list parameters. The row class fills its fields
' by position in its Friend constructor. Before reading any position, it has DataListServices
' check the column count against BatchTemplateList.SpecId. Guid, Boolean and Int32 columns are
' converted through DataListUtility. The filter class copies each of its three settings into a new
' DataFormItem and returns Nothing when that item holds no values.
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
  ''' Represents a row in the DataList.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <Global.System.SerializableAttribute()>
  Public NotInheritable Class BatchTemplateListRow
    ''' <summary>
    ''' Filled once by position in the array constructor; with the public parameterless constructor
    ''' every field stays at its type default.
    ''' </summary>
    Private _ID As System.Guid
    Private _Name As System.String
    Private _Description As System.String
    Private _CATEGORY As System.String
    Private _TYPE As System.String
    Private _INACTIVE As System.Boolean
    Private _SITE As System.String
    Private _BATCHWORKFLOWID As System.String
    Private _BATCHNUMBERINGSCHEMEID As System.String
    Private _ACTIVE As System.Boolean
    Private _IMPORTONLY As System.Boolean
    Private _TEMPLATEUSECODE As System.Int32
    Private _INUSE As System.Boolean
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
    Public Property CATEGORY() As System.String
      Get
        Return _CATEGORY
      End Get
      Set(ByVal value As System.String)
        _CATEGORY = value
      End Set
    End Property
    Public Property TYPE() As System.String
      Get
        Return _TYPE
      End Get
      Set(ByVal value As System.String)
        _TYPE = value
      End Set
    End Property
    Public Property INACTIVE() As System.Boolean
      Get
        Return _INACTIVE
      End Get
      Set(ByVal value As System.Boolean)
        _INACTIVE = value
      End Set
    End Property
    Public Property SITE() As System.String
      Get
        Return _SITE
      End Get
      Set(ByVal value As System.String)
        _SITE = value
      End Set
    End Property
    Public Property BATCHWORKFLOWID() As System.String
      Get
        Return _BATCHWORKFLOWID
      End Get
      Set(ByVal value As System.String)
        _BATCHWORKFLOWID = value
      End Set
    End Property
    Public Property BATCHNUMBERINGSCHEMEID() As System.String
      Get
        Return _BATCHNUMBERINGSCHEMEID
      End Get
      Set(ByVal value As System.String)
        _BATCHNUMBERINGSCHEMEID = value
      End Set
    End Property
    Public Property ACTIVE() As System.Boolean
      Get
        Return _ACTIVE
      End Get
      Set(ByVal value As System.Boolean)
        _ACTIVE = value
      End Set
    End Property
    Public Property IMPORTONLY() As System.Boolean
      Get
        Return _IMPORTONLY
      End Get
      Set(ByVal value As System.Boolean)
        _IMPORTONLY = value
      End Set
    End Property
    Public Property TEMPLATEUSECODE() As System.Int32
      Get
        Return _TEMPLATEUSECODE
      End Get
      Set(ByVal value As System.Int32)
        _TEMPLATEUSECODE = value
      End Set
    End Property
    Public Property INUSE() As System.Boolean
      Get
        Return _INUSE
      End Get
      Set(ByVal value As System.Boolean)
        _INUSE = value
      End Set
    End Property
    ''' <summary>
    ''' Leaves every field at its type default: Nothing for the strings, False for the Booleans and
    ''' 0 for TEMPLATEUSECODE.
    ''' </summary>
    Public Sub New()
      MyBase.New
    End Sub
    ''' <summary>
    ''' Column order is fixed, for example position 5 goes to INACTIVE and position 11 to
    ''' TEMPLATEUSECODE, so reordering either the assignments or the columns moves later values into
    ''' the wrong properties.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New
      ' Validation runs before any index is read. The assignments below read positions 0 through
      ' 12, so the array must hold at least 13 entries or indexing throws
      ' IndexOutOfRangeException.
      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(12, dataListRowValues, BatchTemplateList.SpecId)
      ' The key column is converted from text to a Guid, while string columns such as Name and
      ' Description are stored exactly as received.
      Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me._Name = dataListRowValues(1)
      Me._Description = dataListRowValues(2)
      Me._CATEGORY = dataListRowValues(3)
      Me._TYPE = dataListRowValues(4)
      ' INACTIVE and ACTIVE come from separate columns (5 and 9) and are converted independently,
      ' so nothing here ties one to the other.
      Me._INACTIVE = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
      Me._SITE = dataListRowValues(6)
      Me._BATCHWORKFLOWID = dataListRowValues(7)
      Me._BATCHNUMBERINGSCHEMEID = dataListRowValues(8)
      Me._ACTIVE = DataListUtility.DataListStringValueToBool(dataListRowValues(9))
      Me._IMPORTONLY = DataListUtility.DataListStringValueToBool(dataListRowValues(10))
      ' The only numeric column; the text is parsed to Int32 by DataListUtility and kept as the
      ' raw code.
      Me._TEMPLATEUSECODE = DataListUtility.DataListStringValueToInt(dataListRowValues(11))
      Me._INUSE = DataListUtility.DataListStringValueToBool(dataListRowValues(12))
    End Sub
  End Class
  ''' <summary>
  ''' Represents the filter data used to populate a list
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <Global.System.SerializableAttribute()>
  Public NotInheritable Class BatchTemplateListFilterData
    ''' <summary>
    ''' Members map to the integers 0 to 3, and SITEFILTERMODE carries one of them into the filter
    ''' item as a boxed enum.
    ''' </summary>
    Public Enum SITEFILTERMODEVALUES
      All_Sites = 0
      My_Site = 1
      My_SiteS_Branch = 2
      Selected_Sites = 3
    End Enum
    Private _CATEGORY As System.String
    ''' <summary>
    ''' Nullable so that "not set" differs from False: with no value, boxing it into an Object
    ''' yields Nothing.
    ''' </summary>
    Private _INCLUDEINACTIVE As System.Nullable(Of System.Boolean)
    Private _SITEFILTERMODE As BatchTemplateListFilterData.SITEFILTERMODEVALUES
    Public Property CATEGORY() As System.String
      Get
        Return _CATEGORY
      End Get
      Set(ByVal value As System.String)
        _CATEGORY = value
      End Set
    End Property
    Public Property INCLUDEINACTIVE() As System.Nullable(Of System.Boolean)
      Get
        Return _INCLUDEINACTIVE
      End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
        _INCLUDEINACTIVE = value
      End Set
    End Property
    Public Property SITEFILTERMODE() As BatchTemplateListFilterData.SITEFILTERMODEVALUES
      Get
        Return _SITEFILTERMODE
      End Get
      Set(ByVal value As BatchTemplateListFilterData.SITEFILTERMODEVALUES)
        _SITEFILTERMODE = value
      End Set
    End Property
    Public Sub New()
      MyBase.New
      ' All_Sites is 0, the same as the enum's default, so this makes the starting value explicit
      ' without changing it. Being a value type, this setting is never Nothing, unlike CATEGORY
      ' and INCLUDEINACTIVE.
      Me._SITEFILTERMODE = BatchTemplateListFilterData.SITEFILTERMODEVALUES.All_Sites
    End Sub
    ''' <summary>
    ''' Each setting is boxed into filterValue and passed to SetValueIfNotNull under its own key.
    ''' For example, with CATEGORY Nothing and INCLUDEINACTIVE unset, both of those box to Nothing,
    ''' while SITEFILTERMODE boxes to All_Sites, which is not Nothing.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim copy As DataFormItem = New DataFormItem
      Dim filterValue As Object = Nothing
      filterValue = Me.CATEGORY
      copy.SetValueIfNotNull("CATEGORY", filterValue)
      filterValue = Me.INCLUDEINACTIVE
      copy.SetValueIfNotNull("INCLUDEINACTIVE", filterValue)
      filterValue = Me.SITEFILTERMODE
      copy.SetValueIfNotNull("SITEFILTERMODE", filterValue)
      ' When no value was stored, Nothing is returned rather than an empty item, so a GetRows
      ' caller that assigns it to request.Parameters leaves the request with no parameters.
      If ((copy.Values Is Nothing) _
                  OrElse (copy.Values.Count = 0)) Then
        Return Nothing
      End If
      Return copy
    End Function
  End Class
End Namespace
