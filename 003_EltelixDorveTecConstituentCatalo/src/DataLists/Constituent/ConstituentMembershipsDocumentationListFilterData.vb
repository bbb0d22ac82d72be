' Holds the documentation type, title and site mode that filter the membership documentation list,
' and builds from them the DataFormItem used as request parameters. The builder writes three keys
' named after the properties. A new instance already sends Note and All_Sites unless those
' properties are changed.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace DataLists.Constituent
    <Serializable()> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMembershipsDocumentationListFilterData
        Public Enum DOCUMENTATIONTYPECODEVALUES
            Note = 0
            Link = 1
            Attachment = 2
        End Enum

        Public Enum SITEFILTERMODEVALUES
            All_Sites = 0
            My_Site = 1
            My_SiteS_Branch = 2
            Selected_Sites = 3
        End Enum

        ''' <summary>
        ''' Has no initializer, so it starts at Note (0) and is sent as Note unless it is changed.
        ''' </summary>
        Private _DOCUMENTATIONTYPECODE As DOCUMENTATIONTYPECODEVALUES
        ''' <summary>
        ''' Starts as Nothing; assigning it to an Object variable keeps it Nothing.
        ''' </summary>
        Private _TITLE As String
        Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites

        Public Property DOCUMENTATIONTYPECODE() As DOCUMENTATIONTYPECODEVALUES
            Get
                Return _DOCUMENTATIONTYPECODE
            End Get
            Set(ByVal value As DOCUMENTATIONTYPECODEVALUES)
                _DOCUMENTATIONTYPECODE = value
            End Set
        End Property
        Public Property TITLE() As String
            Get
                Return _TITLE
            End Get
            Set(ByVal value As String)
                _TITLE = value
            End Set
        End Property
        Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
            Get
                Return _SITEFILTERMODE
            End Get
            Set(ByVal value As SITEFILTERMODEVALUES)
                _SITEFILTERMODE = value
            End Set
        End Property


        ''' <summary>
        ''' Only TITLE can box to Nothing; the two enum properties always box to a value. Returns
        ''' Nothing when the item ends up with no values.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim item As New DataFormItem
            Dim value As Object = Nothing

            value = Me.DOCUMENTATIONTYPECODE
            item.SetValueIfNotNull("DOCUMENTATIONTYPECODE", value)
            value = Me.TITLE
            item.SetValueIfNotNull("TITLE", value)
            value = Me.SITEFILTERMODE
            item.SetValueIfNotNull("SITEFILTERMODE", value)

            If (item.Values Is Nothing) OrElse (item.Values.Count = 0) Then
                item = Nothing
            End If
            Return item
        End Function
    End Class
End Namespace
