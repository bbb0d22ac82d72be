' Holds the documentation-list filter choices and packs them into a DataFormItem keyed by field
' name, returning Nothing when that item holds no values.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.Constituent
''' <summary>
''' Use this filter when retrieving rows from the <see cref="ConstituentDocumentationList" />.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <System.Serializable()> _
  Public NotInheritable Class ConstituentDocumentationListFilterData

  ''' <summary>
  ''' As a non-nullable enum this defaults to Note (0) when never set, so its boxed value is never
  ''' Nothing.
  ''' </summary>
  Public Property DOCUMENTATIONTYPECODE() As ConstituentDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES
  
  Public Property TITLE() As String
  
  
  Friend Function BuildDataFormItemForFilter() As DataFormItem
    
    Dim filterData As New DataFormItem
    Dim val As Object = Nothing
    
    val = DOCUMENTATIONTYPECODE
    filterData.SetValueIfNotNull("DOCUMENTATIONTYPECODE", val)
    
    val = TITLE
    filterData.SetValueIfNotNull("TITLE", val)
    
      ' Callers get Nothing, not an empty item, when no values were stored.
      If filterData.Values Is Nothing OrElse filterData.Values.Count = 0 Then
      Return Nothing
    End If

    Return filterData

  End Function
  
    Public enum DOCUMENTATIONTYPECODEVALUES

    Note = 0

    Link = 1

    Attachment = 2

      End enum

End Class

End Namespace
