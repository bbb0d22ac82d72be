Imports Eltelix.DorveTec

Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.Constituent

''' <summary>
''' Holds four optional filter values for a duplicate search. A property left as Nothing is left out
''' of the built item rather than sent as an empty field.
''' </summary>
<System.Serializable()> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualDuplicateSearchFilterData
         Public Property LASTNAME As String
         Public Property FIRSTNAME As String
         Public Property ADDRESS_POSTCODE As String
         Public Property ADDRESS_ADDRESSBLOCK As String

        ''' <summary>
        ''' Each property that is not Nothing becomes one value under a string key spelled like the
        ''' property. For example, with only LASTNAME and ADDRESS_POSTCODE set, the item holds two
        ''' values and FIRSTNAME and ADDRESS_ADDRESSBLOCK are absent.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object = Nothing

            value = LASTNAME
            dfi.SetValueIfNotNull("LASTNAME", value)

            value = FIRSTNAME
            dfi.SetValueIfNotNull("FIRSTNAME", value)

            value = ADDRESS_POSTCODE
            dfi.SetValueIfNotNull("ADDRESS_POSTCODE", value)

            value = ADDRESS_ADDRESSBLOCK
            dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", value)

            ' With all four properties Nothing, Nothing is returned rather than an empty item, so
            ' the request carries no filter.
            If (dfi.Values Is Nothing OrElse dfi.Values.Count = 0) Then
                Return Nothing
            Else
                Return dfi
            End If
        End Function


End Class

End Namespace
