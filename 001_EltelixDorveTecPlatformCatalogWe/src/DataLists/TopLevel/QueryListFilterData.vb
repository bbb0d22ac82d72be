' Holds optional filter values for the query list and packs them into a DataFormItem, which
' QueryList.GetRows uses as request parameters. Each property is offered to the form under a fixed
' upper-case key, and values that are Nothing go in as Nothing. SITEFILTERMODE starts at All_Sites
' and INCLUDEFOLDERS starts at False, so even a fresh instance hands two non-null values to the
' form.
Namespace DataLists.TopLevel

    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class QueryListFilterData

        Private _NAME As String
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        Private _RECORDTYPEID As System.Nullable(Of System.Guid)
        Public Property RECORDTYPEID() As System.Nullable(Of System.Guid)
            Get
                Return _RECORDTYPEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _RECORDTYPEID = value
            End Set
        End Property

        Private _QUERYCATEGORYCODEID As System.Nullable(Of System.Guid)
        Public Property QUERYCATEGORYCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _QUERYCATEGORYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _QUERYCATEGORYCODEID = value
            End Set
        End Property

        Private _ONLYSHOWMYQUERIES As System.Nullable(Of Boolean)
        Public Property [ONLYSHOWMYQUERIES]() As System.Nullable(Of Boolean)
            Get
                Return _ONLYSHOWMYQUERIES
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ONLYSHOWMYQUERIES = value
            End Set
        End Property

        ''' <summary>
        ''' SITEFILTERMODE holds one of these numbered members, and that boxed value is what goes
        ''' into the form, so renumbering them changes what the request carries.
        ''' </summary>
        Public Enum SITEFILTERMODEVALUES
            All_Sites = 0
            My_Site = 1
            My_SiteS_Branch = 2
            Selected_Sites = 3
        End Enum

        Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites
        Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
            Get
                Return _SITEFILTERMODE
            End Get
            Set(ByVal value As SITEFILTERMODEVALUES)
                _SITEFILTERMODE = value
            End Set
        End Property

        ''' <summary>
        ''' Starts as False rather than empty, so its boxed value is non-null unless a caller
        ''' assigns an empty Nullable.
        ''' </summary>
        Private _INCLUDEFOLDERS As System.Nullable(Of Boolean) = New System.Nullable(Of Boolean)(False)
        Public Property [INCLUDEFOLDERS]() As System.Nullable(Of Boolean)
            Get
                Return _INCLUDEFOLDERS
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _INCLUDEFOLDERS = value
            End Set
        End Property

        Private _ONLYSHOWMOBILIZED As System.Nullable(Of Boolean)
        Public Property [ONLYSHOWMOBILIZED]() As System.Nullable(Of Boolean)
            Get
                Return _ONLYSHOWMOBILIZED
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ONLYSHOWMOBILIZED = value
            End Set
        End Property

        ''' <summary>
        ''' Reuses one Object variable for each property in turn. An empty Nullable boxes to
        ''' Nothing, so unset RECORDTYPEID, QUERYCATEGORYCODEID and flag values reach
        ''' SetValueIfNotNull as Nothing. Example: for a new instance with only NAME = "A", the
        ''' non-null values offered are NAME "A", SITEFILTERMODE All_Sites and INCLUDEFOLDERS False.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim retval As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim val As Object = Nothing
            val = Me.NAME
            retval.SetValueIfNotNull("NAME", val)
            val = Me.RECORDTYPEID
            retval.SetValueIfNotNull("RECORDTYPEID", val)
            val = Me.QUERYCATEGORYCODEID
            retval.SetValueIfNotNull("QUERYCATEGORYCODEID", val)
            val = Me.ONLYSHOWMYQUERIES
            retval.SetValueIfNotNull("ONLYSHOWMYQUERIES", val)
            ' An enum is a value type, so this boxed value is never Nothing, whatever mode is set.
            val = Me.SITEFILTERMODE
            retval.SetValueIfNotNull("SITEFILTERMODE", val)
            val = Me.INCLUDEFOLDERS
            retval.SetValueIfNotNull("INCLUDEFOLDERS", val)
            val = Me.ONLYSHOWMOBILIZED
            retval.SetValueIfNotNull("ONLYSHOWMOBILIZED", val)
            ' Returning Nothing instead of an empty form means QueryList.GetRows sets the
            ' request's Parameters to Nothing.
            If retval.Values Is Nothing OrElse retval.Values.Count = 0 Then
                Return Nothing
            End If
            Return retval
        End Function
    End Class

End Namespace
