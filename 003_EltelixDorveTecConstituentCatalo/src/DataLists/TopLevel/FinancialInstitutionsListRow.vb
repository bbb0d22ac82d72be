' Holds one row of the financial institutions data list and turns the raw string values that the
' list service returns into typed fields. The Friend constructor is the path used when rows come
' from the service. It checks the column count against FinancialInstitutionsList.SpecId, then
' copies each position into its field. It converts the ID and the rejection-code count and keeps
' the other columns as text. The public constructor and the property setters let callers build or
' edit a row by hand.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FinancialInstitutionsListRow
        Private _ID As Guid
		Private _Financial_institution As String
		Private _Branch As String
		Private _Routing_Number As String
		Private _Account_no As String
		Private _Sort_Code As String
        Private _NUMBEROFREJECTIONCODES As Integer


        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(value As Guid)
                _ID = value
            End Set
        End Property
		Public Property Financial_institution() As String
            Get
                Return _Financial_institution
            End Get
            Set(value As String)
                _Financial_institution = value
            End Set
        End Property
		Public Property Branch() As String
            Get
                Return _Branch
            End Get
            Set(value As String)
                _Branch = value
            End Set
        End Property
		Public Property Routing_Number() As String
            Get
                Return _Routing_Number
            End Get
            Set(value As String)
                _Routing_Number = value
            End Set
        End Property
		Public Property Account_no() As String
            Get
                Return _Account_no
            End Get
            Set(value As String)
                _Account_no = value
            End Set
        End Property
		Public Property Sort_Code() As String
            Get
                Return _Sort_Code
            End Get
            Set(value As String)
                _Sort_Code = value
            End Set
        End Property
		Public Property NUMBEROFREJECTIONCODES() As Integer
            Get
                Return _NUMBEROFREJECTIONCODES
            End Get
            Set(value As Integer)
                _NUMBEROFREJECTIONCODES = value
            End Set
        End Property

        ''' <summary>
        ''' Building a row this way leaves ID as Guid.Empty, every string field Nothing and
        ''' NUMBEROFREJECTIONCODES at 0.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Column positions are fixed: index 0 is the ID, indexes 1 to 5 are text and index 6 is
        ''' the rejection-code count. Reordering the list's output columns therefore means changing
        ''' these indexes. The 6 passed to the check equals the highest index read, which is seven
        ''' values in all.
        ''' </summary>
        Friend Sub New(dataListRowValues As String())
            Call DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, FinancialInstitutionsList.SpecId)
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_Financial_institution = dataListRowValues(1)
			_Branch = dataListRowValues(2)
			_Routing_Number = dataListRowValues(3)
			_Account_no = dataListRowValues(4)
			_Sort_Code = dataListRowValues(5)
			' This is the only numeric column, so it is the only one read through the integer
			' converter. The other five values after the ID are stored exactly as the service
			' returned them.
			_NUMBEROFREJECTIONCODES = DataListUtility.DataListStringValueToInt(dataListRowValues(6))
        End Sub
    End Class
End Namespace
