' Collects correspondence process search criteria (name, description, selection and correspondence
' code) and converts them into a DataFormItem for a search request. BuildDataFormItemForFilter
' boxes each property into an Object in turn and passes it to SetValueIfNotNull under a key equal
' to the property name. All four fields start empty, so a new instance passes Nothing for every
' key.
#Region "Using directives"
Imports System
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace SearchLists.CorrespondenceProcess

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    Serializable()> _
    Public NotInheritable Class CorrespondenceProcessSearchFilterData
#Region "Fields"
        Private _NAME As String
        Private _DESCRIPTION As String
        Private _SELECTIONID As Nullable(Of Guid)
        Private _CORRESPONDENCECODEID As Nullable(Of Guid)
#End Region
#Region "Properties"
        Public Property NAME() As String
            Get
                Return Me._NAME
            End Get
            Set(ByVal Value As String)
                Me._NAME = Value
            End Set
        End Property
        Public Property DESCRIPTION() As String
            Get
                Return Me._DESCRIPTION
            End Get
            Set(ByVal Value As String)
                Me._DESCRIPTION = Value
            End Set
        End Property
        Public Property SELECTIONID() As Nullable(Of Guid)
            Get
                Return Me._SELECTIONID
            End Get
            Set(ByVal Value As Nullable(Of Guid))
                Me._SELECTIONID = Value
            End Set
        End Property
        Public Property CORRESPONDENCECODEID() As Nullable(Of Guid)
            Get
                Return Me._CORRESPONDENCECODEID
            End Get
            Set(ByVal Value As Nullable(Of Guid))
                Me._CORRESPONDENCECODEID = Value
            End Set
        End Property
#End Region
#Region "Methods"
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim f As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            f = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Boxing through Object turns a Nullable(Of Guid) without a value into Nothing, the
            ' same as an unset String.
            Dim v As Object = Nothing
            v = NAME
            f.SetValueIfNotNull("NAME", v)
            v = DESCRIPTION
            f.SetValueIfNotNull("DESCRIPTION", v)
            v = SELECTIONID
            f.SetValueIfNotNull("SELECTIONID", v)
            v = CORRESPONDENCECODEID
            f.SetValueIfNotNull("CORRESPONDENCECODEID", v)
            ' An item with no stored values becomes Nothing, so CorrespondenceProcessSearch.GetIDs
            ' can assign the result to the request's Filter directly.
            If (f.Values Is Nothing OrElse f.Values.Count = 0) Then
                Return Nothing
            End If
            Return f
        End Function
#End Region
    End Class

End Namespace
