' Packs the list's optional RECORDTYPEID filter value into a data form item, and returns Nothing
' instead when that item ends up holding no values.
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

<System.Serializable()> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public Partial NotInheritable Class UserDefinedSmartQueryListFilterData

    Public Property RECORDTYPEID As Nullable(Of Guid)

    Friend Function BuildDataFormItemForFilter() As DataFormItem
        Dim dfi As New DataFormItem
        Dim value As Object = Nothing

        ' Add the field values here

        value = RECORDTYPEID
        dfi.SetValueIfNotNull("RECORDTYPEID", value)

        ' A null or empty Values collection means nothing was stored, so callers get Nothing
        ' rather than an empty filter item.
        If (dfi.Values Is Nothing OrElse dfi.Values.Count = 0) Then
            Return Nothing
        End If
        Return dfi
    End Function

End Class

End Namespace
