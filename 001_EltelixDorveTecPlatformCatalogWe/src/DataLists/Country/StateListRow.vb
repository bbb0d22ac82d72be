' Holds one row of a state data list and builds the filter item for that list. StateListRow is
' filled either through its public setters or through the Friend constructor. That constructor
' maps a string array by position: index 0 is parsed to a Guid ID, indexes 1 and 2 are stored as
' raw strings, and index 3 is parsed to a Boolean. StateListFilterData carries an optional
' include-inactive flag and converts it into a DataFormItem, or returns Nothing when the item ends
' up holding no values.
Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Country

  ''' <summary>
  ''' Describes a row returned by the DataList.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <System.Serializable()> _
  Public NotInheritable Class StateListRow

    Private _ID As System.Guid

    ''' <summary>
    ''' Underlying member for Property <see cref="ID"/>.
    ''' </summary>
    Public Property ID As System.Guid
      Get
        Return _ID
      End Get
      Set(ByVal value As System.Guid)
        _ID = value
      End Set
    End Property

    Private _State As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="State"/>.
    ''' </summary>
    Public Property State As System.String
      Get
        Return _State
      End Get
      Set(ByVal value As System.String)
        _State = value
      End Set
    End Property

    Private _Abbreviation As System.String

    ''' <summary>
    ''' Underlying member for Property <see cref="Abbreviation"/>.
    ''' </summary>
    Public Property Abbreviation As System.String
      Get
        Return _Abbreviation
      End Get
      Set(ByVal value As System.String)
        _Abbreviation = value
      End Set
    End Property

    Private _Active As System.Boolean

    ''' <summary>
    ''' Underlying member for Property <see cref="Active"/>.
    ''' </summary>
    Public Property Active As System.Boolean
      Get
        Return _Active
      End Get
      Set(ByVal value As System.Boolean)
        _Active = value
      End Set
    End Property

    ''' <summary>
    ''' Default Constructor
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Friend, so only code in this assembly can build a row from raw list values; other callers
    ''' use the parameterless constructor and setters.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())

      Const ColumnCount As Int32 = 3

      ' Runs before any value is read, so whatever it raises stops construction before a field is
      ' set.
      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(ColumnCount, dataListRowValues, StateList.SpecId)

      _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      _State = dataListRowValues(1)
      _Abbreviation = dataListRowValues(2)
      ' Reads index 3, the fourth value, so the array must hold at least four entries or this line
      ' throws IndexOutOfRangeException.
      _Active = DataListUtility.DataListStringValueToBool(dataListRowValues(3))

    End Sub

  End Class

  ''' <summary>
  ''' Describes the FilterClass specified by the DataForm
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <System.Serializable()> _
  Public NotInheritable Class StateListFilterData

    ''' <summary>
    ''' Nullable, so an unset flag stays distinct from an explicit False.
    ''' </summary>
    Private _INCLUDEINACTIVE As System.Nullable(Of Boolean)

    Public Property INCLUDEINACTIVE As System.Nullable(Of Boolean)
      Get
        Return _INCLUDEINACTIVE
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _INCLUDEINACTIVE = value
      End Set
    End Property

    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

      Dim fieldValue As Object = Nothing
      ' Boxing a Nullable(Of Boolean) that has no value yields Nothing, so an unset flag reaches
      ' the next call as Nothing rather than False.
      fieldValue = INCLUDEINACTIVE
      dfi.SetValueIfNotNull("INCLUDEINACTIVE", fieldValue)

      ' Example: with INCLUDEINACTIVE unset and no value added, Values is Nothing or empty, and
      ' the caller gets Nothing instead of an empty item.
      If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then
        Return Nothing
      End If

      Return dfi

    End Function

  End Class

End Namespace
