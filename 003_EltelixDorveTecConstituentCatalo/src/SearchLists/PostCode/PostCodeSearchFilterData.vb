' Holds post code search criteria (country, city, state, post code and exact match) and packs them
' into a DataFormItem. BuildDataFormItemForFilter boxes each property into an Object and passes it
' to SetValueIfNotNull with the property's name as the key. It returns Nothing instead of an item
' without values. PostCodeSearch.GetIDs assigns that result to the request's Filter.
#Region "Using directives"
Imports System
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace SearchLists.PostCode

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    Serializable()> _
    Public NotInheritable Class PostCodeSearchFilterData
#Region "Fields"
        ''' <summary>
        ''' No field has a default. The Guid IDs and the Boolean flag start without a value, and the
        ''' Strings start as Nothing.
        ''' </summary>
        Private _COUNTRYID As Nullable(Of Guid)
        Private _CITY As String
        Private _STATEID As Nullable(Of Guid)
        Private _POSTCODE As String
        Private _EXACTMATCHONLY As Nullable(Of Boolean)
#End Region
#Region "Properties"
        Public Property COUNTRYID() As Nullable(Of Guid)
            Get
                Return Me._COUNTRYID
            End Get
            Set(ByVal Value As Nullable(Of Guid))
                Me._COUNTRYID = Value
            End Set
        End Property
        Public Property CITY() As String
            Get
                Return Me._CITY
            End Get
            Set(ByVal Value As String)
                Me._CITY = Value
            End Set
        End Property
        Public Property STATEID() As Nullable(Of Guid)
            Get
                Return Me._STATEID
            End Get
            Set(ByVal Value As Nullable(Of Guid))
                Me._STATEID = Value
            End Set
        End Property
        Public Property POSTCODE() As String
            Get
                Return Me._POSTCODE
            End Get
            Set(ByVal Value As String)
                Me._POSTCODE = Value
            End Set
        End Property
        Public Property EXACTMATCHONLY() As Nullable(Of Boolean)
            Get
                Return Me._EXACTMATCHONLY
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._EXACTMATCHONLY = Value
            End Set
        End Property
#End Region
#Region "Methods"
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim f As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            f = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' One Object variable is reused, and each value is handed over before v is reassigned.
            ' Boxing turns a Nullable without a value into Nothing.
            Dim v As Object = Nothing
            v = COUNTRYID
            f.SetValueIfNotNull("COUNTRYID", v)
            v = CITY
            f.SetValueIfNotNull("CITY", v)
            v = STATEID
            f.SetValueIfNotNull("STATEID", v)
            v = POSTCODE
            f.SetValueIfNotNull("POSTCODE", v)
            v = EXACTMATCHONLY
            f.SetValueIfNotNull("EXACTMATCHONLY", v)
            ' A filter with every criterion unset yields Nothing here.
            If (f.Values Is Nothing OrElse f.Values.Count = 0) Then
                Return Nothing
            End If
            Return f
        End Function
#End Region
    End Class

End Namespace
