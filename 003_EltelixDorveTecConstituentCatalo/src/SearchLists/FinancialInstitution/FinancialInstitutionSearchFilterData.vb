' Holds financial institution search criteria and turns them into a DataFormItem filter. The
' criteria are institution, branch, routing number, city, state, post code, sort code and an
' exact-match flag. BuildDataFormItemForFilter walks the properties in declaration order, boxes
' each into an Object and hands it to SetValueIfNotNull under a key string matching the property
' name. It returns Nothing when the item holds no values. No field has a default, so any criterion
' a caller never sets is passed as Nothing.
#Region "Using directives"
Imports System
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace SearchLists.FinancialInstitution

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    Serializable()> _
    Public NotInheritable Class FinancialInstitutionSearchFilterData
#Region "Fields"
        Private _FINANCIALINSTITUTION As String
        Private _BRANCHNAME As String
        Private _ROUTINGNUMBER As String
        Private _CITY As String
        ''' <summary>
        ''' STATE holds a Guid, not a state name or code. Its key is STATE, not the STATEID used by
        ''' the staff and post code filters.
        ''' </summary>
        Private _STATE As Nullable(Of Guid)
        Private _POSTCODE As String
        ''' <summary>
        ''' Left without a value, EXACTMATCHONLY boxes to Nothing. Set to False, it boxes to False,
        ''' which is a real value distinct from unset.
        ''' </summary>
        Private _EXACTMATCHONLY As Nullable(Of Boolean)
        Private _SORTCODE As String
#End Region
#Region "Properties"
        Public Property FINANCIALINSTITUTION() As String
            Get
                Return Me._FINANCIALINSTITUTION
            End Get
            Set(ByVal Value As String)
                Me._FINANCIALINSTITUTION = Value
            End Set
        End Property
        Public Property BRANCHNAME() As String
            Get
                Return Me._BRANCHNAME
            End Get
            Set(ByVal Value As String)
                Me._BRANCHNAME = Value
            End Set
        End Property
        Public Property ROUTINGNUMBER() As String
            Get
                Return Me._ROUTINGNUMBER
            End Get
            Set(ByVal Value As String)
                Me._ROUTINGNUMBER = Value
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
        Public Property STATE() As Nullable(Of Guid)
            Get
                Return Me._STATE
            End Get
            Set(ByVal Value As Nullable(Of Guid))
                Me._STATE = Value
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
        Public Property SORTCODE() As String
            Get
                Return Me._SORTCODE
            End Get
            Set(ByVal Value As String)
                Me._SORTCODE = Value
            End Set
        End Property
#End Region
#Region "Methods"
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim f As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            f = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' One Object variable is reused for all eight criteria. Each value is handed to
            ' SetValueIfNotNull before v is reassigned.
            Dim v As Object = Nothing
            v = FINANCIALINSTITUTION
            f.SetValueIfNotNull("FINANCIALINSTITUTION", v)
            v = BRANCHNAME
            f.SetValueIfNotNull("BRANCHNAME", v)
            v = ROUTINGNUMBER
            f.SetValueIfNotNull("ROUTINGNUMBER", v)
            v = CITY
            f.SetValueIfNotNull("CITY", v)
            v = STATE
            f.SetValueIfNotNull("STATE", v)
            v = POSTCODE
            f.SetValueIfNotNull("POSTCODE", v)
            v = EXACTMATCHONLY
            f.SetValueIfNotNull("EXACTMATCHONLY", v)
            v = SORTCODE
            f.SetValueIfNotNull("SORTCODE", v)
            ' Example: setting only CITY passes one non-Nothing value and seven Nothing ones, and
            ' what Values then holds depends on SetValueIfNotNull. With nothing set and nothing
            ' stored, the method returns Nothing.
            If (f.Values Is Nothing OrElse f.Values.Count = 0) Then
                Return Nothing
            End If
            Return f
        End Function
#End Region
    End Class

End Namespace
