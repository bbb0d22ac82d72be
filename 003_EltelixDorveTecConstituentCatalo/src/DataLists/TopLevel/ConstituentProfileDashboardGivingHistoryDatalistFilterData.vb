' Holds the two optional inputs for ConstituentProfileDashboardGivingHistoryDatalist and builds
' the parameter item its filter-taking GetRows assigns to request.Parameters. There is no currency
' property here. Set the properties before GetRows runs.
Imports System.Diagnostics
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.SerializableAttribute()> _
Public NotInheritable Class ConstituentProfileDashboardGivingHistoryDatalistFilterData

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

   ''' <summary>
   ''' Unset Nullables box to Nothing in val, so only set properties are offered. For example,
   ''' ISVISIBLE False with CONSTITUENTID unset sends just ISVISIBLE.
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
      ' If there were no values added, return null
      If filterItem.Values Is Nothing OrElse filterItem.Values.Count = 0 Then
         ' With neither property set, the result is Nothing, and GetRows assigns that to
         ' request.Parameters.
         Return Nothing
      Else
         Return filterItem
      End If
   End Function

End Class
End Namespace
