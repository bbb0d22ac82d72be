Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
''' <summary>
''' Filter fields for Response Category table.
''' </summary>
<Serializable()> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ResponseCategoryListFilterData
  
  ''' <summary>
  ''' Defaults to True, so BuildDataFormItemForFilter sends INCLUDEINACTIVE unless a caller sets it
  ''' to Nothing. Only then does it return Nothing, and the list runs with no parameters.
  ''' </summary>
  Private _INCLUDEINACTIVE As Boolean? = True
  Public Property INCLUDEINACTIVE() As System.Nullable(Of Boolean)
    Get
      return _INCLUDEINACTIVE
    End Get
    Set
      _INCLUDEINACTIVE = value
    End Set
  End Property
  
  Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem 
    
    Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
    Dim oValueToSave As Object = Nothing 
    
    oValueToSave = INCLUDEINACTIVE
    dfi.SetValueIfNotNull("INCLUDEINACTIVE", oValueToSave)
    
    'If no properties of the FilterData object were set,
    'return nothing instead of an empty data form instance.
    If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then
      Return Nothing
    Else
      Return dfi
    End If
    
  End Function
End Class
End Namespace
