' Holds the optional inputs for ConstituentProfileDashboardFirstRecognitionDatalist and builds the
' parameter item that its filter-taking GetRows places in request.Parameters. Every property is
' Nullable so it can stay unset. The item is built from the values present when GetRows runs, so
' assign them first.
Imports System.Diagnostics
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.SerializableAttribute()> _
Public NotInheritable Class ConstituentProfileDashboardFirstRecognitionDatalistFilterData

   <System.Diagnostics.DebuggerNonUserCode()> _
   Public Sub New()
   End Sub

   '''<summary> The CONSTITUENTID type constant.</summary>
   Private _CONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)
   Public Property CONSTITUENTID() As Global.System.Nullable(Of Global.System.Guid)
      Get
         Return _CONSTITUENTID
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
         _CONSTITUENTID = value
      End Set
   End Property
   '''<summary> The ISVISIBLE type constant.</summary>
   Private _ISVISIBLE As Global.System.Nullable(Of Global.System.Boolean)
   Public Property ISVISIBLE() As Global.System.Nullable(Of Global.System.Boolean)
      Get
         Return _ISVISIBLE
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
         _ISVISIBLE = value
      End Set
   End Property
   '''<summary> The SELECTEDCURRENCYID type constant.</summary>
   Private _SELECTEDCURRENCYID As Global.System.Nullable(Of Global.System.Guid)
   Public Property SELECTEDCURRENCYID() As Global.System.Nullable(Of Global.System.Guid)
      Get
         Return _SELECTEDCURRENCYID
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
         _SELECTEDCURRENCYID = value
      End Set
   End Property

   ''' <summary>
   ''' The single Object val is reused for each property. Boxing an unset Nullable yields Nothing,
   ''' which SetValueIfNotNull can tell apart from a set value such as ISVISIBLE False. Example:
   ''' with only SELECTEDCURRENCYID set, the item holds that one key. The key literals are separate
   ''' from the property names.
   ''' </summary>
   Friend Function BuildDataFormItemForFilter() As DataFormItem
      Dim filterItem As DataFormItem = New DataFormItem
      Dim val As Object = Nothing
      ' CONSTITUENTID (type Guid)
      val = Me.CONSTITUENTID
      filterItem.SetValueIfNotNull("CONSTITUENTID", val)
      ' ISVISIBLE (type Boolean)
      val = Me.ISVISIBLE
      filterItem.SetValueIfNotNull("ISVISIBLE", val)
      ' SELECTEDCURRENCYID (type Guid)
      val = Me.SELECTEDCURRENCYID
      filterItem.SetValueIfNotNull("SELECTEDCURRENCYID", val)
      ' If there were no values added, return null
      If filterItem.Values Is Nothing OrElse filterItem.Values.Count = 0 Then
         ' Covers both a missing and an empty Values collection, so with nothing set GetRows
         ' assigns Nothing to request.Parameters.
         Return Nothing
      Else
         Return filterItem
      End If
   End Function

End Class
End Namespace
