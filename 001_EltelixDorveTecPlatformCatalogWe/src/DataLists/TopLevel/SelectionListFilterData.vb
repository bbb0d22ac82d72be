' Holds the filter values for a list request and turns them into a DataFormItem of named
' parameters. The fields start with defaults, so a new instance already carries three True flags,
' INCLUDEINACTIVE False and the All_Sites mode. BuildDataFormItemForFilter reads each property in
' turn and hands it to SetValueIfNotNull under a fixed upper-case key. It returns Nothing instead
' of an item that ended up with no values.
Namespace DataLists.TopLevel

    <System.Serializable> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SelectionListFilterData
        
        Private _NAME As String
        
        Private _RECORDTYPEID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' Defaults to True, as do SMART and OTHER, so these flags are non-null when
        ''' BuildDataFormItemForFilter reads them unless a caller sets them to Nothing.
        ''' </summary>
        Private _ADHOC As System.Nullable(Of Boolean) = True
        
        Private _SMART As System.Nullable(Of Boolean) = True
        
        Private _OTHER As System.Nullable(Of Boolean) = True
        
        ''' <summary>
        ''' A plain enum, not Nullable, so it can never be Nothing; a new instance holds All_Sites
        ''' (0).
        ''' </summary>
        Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites
        
        Private _INCLUDEINACTIVE As System.Nullable(Of Boolean) = False
        
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set
                _NAME = value
            End Set
        End Property
        
        Public Property RECORDTYPEID() As System.Nullable(Of System.Guid)
            Get
                Return _RECORDTYPEID
            End Get
            Set
                _RECORDTYPEID = value
            End Set
        End Property
        
        Public Property ADHOC() As System.Nullable(Of Boolean)
            Get
                Return _ADHOC
            End Get
            Set
                _ADHOC = value
            End Set
        End Property
        
        Public Property SMART() As System.Nullable(Of Boolean)
            Get
                Return _SMART
            End Get
            Set
                _SMART = value
            End Set
        End Property
        
        Public Property OTHER() As System.Nullable(Of Boolean)
            Get
                Return _OTHER
            End Get
            Set
                _OTHER = value
            End Set
        End Property
        
        Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
            Get
                Return _SITEFILTERMODE
            End Get
            Set
                _SITEFILTERMODE = value
            End Set
        End Property
        
        Public Property INCLUDEINACTIVE() As System.Nullable(Of Boolean)
            Get
                Return _INCLUDEINACTIVE
            End Get
            Set
                _INCLUDEINACTIVE = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each member has a fixed number from 0 to 3, and that number is what the boxed value in
        ''' BuildDataFormItemForFilter carries, so renumbering members changes what is sent.
        ''' </summary>
        Public Enum SITEFILTERMODEVALUES
            
            All_Sites = 0
            
            My_Site = 1
            
            My_SiteS_Branch = 2
            
            Selected_Sites = 3
        End Enum
        
        ''' <summary>
        ''' The key strings are the only link between each property and its parameter, so they must
        ''' stay exactly as written.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim result As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            
            ' One Object slot is reused for every property; an empty Nullable boxes to Nothing,
            ' while SITEFILTERMODE always boxes to a non-null enum value.
            Dim value As System.Object = Nothing
            
            value = Me.NAME
            result.SetValueIfNotNull("NAME", value)
            
            value = Me.RECORDTYPEID
            result.SetValueIfNotNull("RECORDTYPEID", value)
            
            value = Me.ADHOC
            result.SetValueIfNotNull("ADHOC", value)
            
            value = Me.SMART
            result.SetValueIfNotNull("SMART", value)
            
            value = Me.OTHER
            result.SetValueIfNotNull("OTHER", value)
            
            value = Me.SITEFILTERMODE
            result.SetValueIfNotNull("SITEFILTERMODE", value)
            
            value = Me.INCLUDEINACTIVE
            result.SetValueIfNotNull("INCLUDEINACTIVE", value)
            
            ' A Nothing collection and an empty one are treated alike, so callers get either an
            ' item holding values or Nothing.
            If ((result.Values Is Nothing)  _
                        OrElse (result.Values.Count = 0)) Then
                Return Nothing
            Else
                Return result
            End If
        End Function
    End Class
End Namespace
