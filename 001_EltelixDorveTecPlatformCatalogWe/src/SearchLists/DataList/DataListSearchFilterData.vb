' Holds the filter criteria for a data list search and turns them into the data form item that a
' search list request carries as its filter. Each property is stored under a field name that
' matches its own name. An item that ends up with no values is returned as Nothing instead.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace SearchLists.DataList
    <Serializable()>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class DataListSearchFilterData

        Public Property NAME() As String
        Public Property RECORDTYPE() As String
        ''' <summary>
        ''' Defaults to True, so a new filter passes this flag even when the caller sets nothing
        ''' else.
        ''' </summary>
        Public Property ONLYLOADED() As Boolean? = True
        Public Property ISNAVIGATIONTREELISTSEARCH() As Boolean? = False

        Friend Function BuildDataFormItemForFilter() As XmlTypes.DataForms.DataFormItem
            Dim item As New XmlTypes.DataForms.DataFormItem
            Dim fieldValue As Object = Nothing

            fieldValue = Me.NAME
            item.SetValueIfNotNull("NAME", fieldValue)

            fieldValue = Me.RECORDTYPE
            item.SetValueIfNotNull("RECORDTYPE", fieldValue)

            fieldValue = Me.ONLYLOADED
            item.SetValueIfNotNull("ONLYLOADED", fieldValue)

            fieldValue = Me.ISNAVIGATIONTREELISTSEARCH
            item.SetValueIfNotNull("ISNAVIGATIONTREELISTSEARCH", fieldValue)

            If item.Values Is Nothing OrElse item.Values.Count = 0 Then
                Return Nothing
            End If
            Return item
        End Function

    End Class

End Namespace
