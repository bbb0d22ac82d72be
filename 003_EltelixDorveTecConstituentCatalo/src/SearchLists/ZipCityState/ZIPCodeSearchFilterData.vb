' Holds optional search criteria for a ZIP, city and state lookup and turns them into a
' DataFormItem used as filter data. Callers set any mix of the five properties, then
' BuildDataFormItemForFilter copies each one into a new item under the property's own name.
#Region "Namespaces"

Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace SearchLists.ZipCityState
    ''' <summary>
    '''     Defines the filterData type the ZIP-City-State Lookup Search form
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class ZIPCodeSearchFilterData

        Public Property POSTCODE As System.String
        Public Property CITY As System.String
        ''' <summary>
        ''' Nullable types let an unset state, country or match flag stay Nothing instead of
        ''' defaulting to an empty Guid or False.
        ''' </summary>
        Public Property STATEID As System.Nullable(Of System.Guid)
        Public Property EXACTMATCHONLY As System.Nullable(Of System.Boolean)
        Public Property COUNTRYID As System.Nullable(Of System.Guid)

        ''' <summary>
        '''     Used internally to create the data form using the property values set
        ''' </summary>
        ''' <returns>Returns a DataFormItem to use as filter data</returns>
        Friend Function BuildDataFormItemForFilter() As DataFormItem

            Dim dfi As New DataFormItem()
            ' Boxing a Nullable that has no value gives Nothing, so unset Guid and Boolean
            ' properties reach SetValueIfNotNull as Nothing.
            Dim tempValue As Object = Nothing

            tempValue = Me.POSTCODE
            ' Keys come from NameOf, so renaming a property changes the field name the filter
            ' sends.
            dfi.SetValueIfNotNull(NameOf(POSTCODE), tempValue)
            tempValue = Me.CITY
            dfi.SetValueIfNotNull(NameOf(CITY), tempValue)
            tempValue = Me.STATEID
            dfi.SetValueIfNotNull(NameOf(STATEID), tempValue)
            tempValue = Me.EXACTMATCHONLY
            dfi.SetValueIfNotNull(NameOf(EXACTMATCHONLY), tempValue)
            tempValue = Me.COUNTRYID
            dfi.SetValueIfNotNull(NameOf(COUNTRYID), tempValue)

            ' Callers get Nothing rather than an empty item when no field value was stored.
            If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then
                Return Nothing
            End If

            Return dfi
        End Function ' BuildDataFormItemForFilter

    End Class

End Namespace
