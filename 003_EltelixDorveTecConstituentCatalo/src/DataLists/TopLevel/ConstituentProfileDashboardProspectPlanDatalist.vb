' Loads the prospect plan data list into typed rows. A call to GetRows with a filter creates a
' request for SpecId and attaches any set filter values as parameters. It then passes the request
' and the shared factory to DataListServices.GetListRows. The factory runs the Friend row
' constructor per row, which maps positions 0 to 14 onto fields and converts the date and amount
' columns. The filter differs from the other dashboard lists by carrying a third optional value,
' SELECTEDCURRENCYID, alongside the constituent and visibility values.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardProspectPlanDatalist

        ''' <summary>
        ''' Set once from the constant at type initialization and declared before the delegate.
        ''' CreateRequest and the row constructor's check both read it.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid(Constants.DataListSpecIds.ConstituentProfileDashboardProspectPlanDatalist)
        ''' <summary>
        ''' A single delegate reused across calls. GetListRows calls it for every row's string
        ''' array.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardProspectPlanDatalistRow) = AddressOf CreateListRow

        ' the use of a private constructor forces this class to be treated as a "static" class.
        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Keeps all column handling inside the row class by calling its Friend constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardProspectPlanDatalistRow
            Return New ConstituentProfileDashboardProspectPlanDatalistRow(rowValues)
        End Function

        ''' <summary>
        ''' Creates a request bound to SpecId alone. Callers wanting other parameters can set them
        ''' and call the request overload.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows( _
            ByVal provider As DorveTecWebServiceProvider, _
            ByVal filter As ConstituentProfileDashboardProspectPlanDatalistFilterData _
        ) As ConstituentProfileDashboardProspectPlanDatalistRow()

            Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' Parameters is left as created when filter is Nothing. It becomes Nothing when the
            ' filter has no set values, and otherwise holds one entry for each set value among the
            ' three.
            If Not filter Is Nothing Then request.Parameters = filter.BuildDataFormItemForFilter
            Return GetRows(provider, request)
        End Function

        Public Shared Function GetRows( _
            ByVal provider As DorveTecWebServiceProvider, _
            ByVal request As ServiceProxy.DataListLoadRequest _
        ) As ConstituentProfileDashboardProspectPlanDatalistRow()

            ' Both overloads converge here, so rows are always built by the shared factory.
            Return DataListServices.GetListRows( _
                Of ConstituentProfileDashboardProspectPlanDatalistRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

    <Serializable(), _
     GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardProspectPlanDatalistRow

        ''' <summary>
        ''' A blank row: strings Nothing, dates without values, and OPPORTUNITYAMOUNT at Decimal's
        ''' default of zero.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            MyBase.New()

            ' Runs before any indexed read, passing 14 and SpecId to the shared column check.
            DataListServices.ValidateDataListOutputColumnCount( _
                14, _
                dataListRowValues, _
                ConstituentProfileDashboardProspectPlanDatalist.SpecId)

            ' Each field reads a fixed index, so these positions must follow the list's output
            ' column order. The plain string columns are copied as they arrive.
            _SITE = dataListRowValues(0)
            _CURRENTSTAGE = dataListRowValues(1)
            ' LASTDATE at position 2, NEXTDATE at 5 and ASKDATE at 12 become nullable dates
            ' through DataListUtility.
            _LASTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(2))
            _LASTSTEPOWNER = dataListRowValues(3)
            _LASTSTEPOBJECTIVE = dataListRowValues(4)
            _NEXTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
            _NEXTSTEPOWNER = dataListRowValues(6)
            _NEXTSTEPOBJECTIVE = dataListRowValues(7)
            _PRIMARYMANAGER = dataListRowValues(8)
            _SECONDARYMANAGER = dataListRowValues(9)
            _DESIGNATIONS = dataListRowValues(10)
            ' The amount at position 11 goes through the decimal converter. The property is a
            ' plain Decimal, so it cannot record a missing amount as a lack of value.
            _OPPORTUNITYAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(11))
            _ASKDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(12))
            _DESCRIPTION = dataListRowValues(13)
            ' The last column read is position 14, the plan name.
            _PROSPECTPLANNAME = dataListRowValues(14)

        End Sub

        Private _SITE As String
        Public Property SITE() As String
            Get
                Return _SITE
            End Get
            Set(ByVal value As String)
                _SITE = value
            End Set
        End Property

        Private _CURRENTSTAGE As String
        Public Property CURRENTSTAGE() As String
            Get
                Return _CURRENTSTAGE
            End Get
            Set(ByVal value As String)
                _CURRENTSTAGE = value
            End Set
        End Property

        Private _LASTDATE As System.Nullable(Of Date)
        Public Property LASTDATE() As System.Nullable(Of Date)
            Get
                Return _LASTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _LASTDATE = value
            End Set
        End Property

        Private _LASTSTEPOWNER As String
        Public Property LASTSTEPOWNER() As String
            Get
                Return _LASTSTEPOWNER
            End Get
            Set(ByVal value As String)
                _LASTSTEPOWNER = value
            End Set
        End Property

        Private _LASTSTEPOBJECTIVE As String
        Public Property LASTSTEPOBJECTIVE() As String
            Get
                Return _LASTSTEPOBJECTIVE
            End Get
            Set(ByVal value As String)
                _LASTSTEPOBJECTIVE = value
            End Set
        End Property

        Private _NEXTDATE As System.Nullable(Of Date)
        Public Property NEXTDATE() As System.Nullable(Of Date)
            Get
                Return _NEXTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _NEXTDATE = value
            End Set
        End Property

        Private _NEXTSTEPOWNER As String
        Public Property NEXTSTEPOWNER() As String
            Get
                Return _NEXTSTEPOWNER
            End Get
            Set(ByVal value As String)
                _NEXTSTEPOWNER = value
            End Set
        End Property

        Private _NEXTSTEPOBJECTIVE As String
        Public Property NEXTSTEPOBJECTIVE() As String
            Get
                Return _NEXTSTEPOBJECTIVE
            End Get
            Set(ByVal value As String)
                _NEXTSTEPOBJECTIVE = value
            End Set
        End Property

        Private _PRIMARYMANAGER As String
        Public Property PRIMARYMANAGER() As String
            Get
                Return _PRIMARYMANAGER
            End Get
            Set(ByVal value As String)
                _PRIMARYMANAGER = value
            End Set
        End Property

        Private _SECONDARYMANAGER As String
        Public Property SECONDARYMANAGER() As String
            Get
                Return _SECONDARYMANAGER
            End Get
            Set(ByVal value As String)
                _SECONDARYMANAGER = value
            End Set
        End Property

        Private _DESIGNATIONS As String
        Public Property DESIGNATIONS() As String
            Get
                Return _DESIGNATIONS
            End Get
            Set(ByVal value As String)
                _DESIGNATIONS = value
            End Set
        End Property

        ''' <summary>
        ''' A non-nullable amount; a row built with the public constructor reads zero here.
        ''' </summary>
        Private _OPPORTUNITYAMOUNT As Decimal
        Public Property OPPORTUNITYAMOUNT() As Decimal
            Get
                Return _OPPORTUNITYAMOUNT
            End Get
            Set(ByVal value As Decimal)
                _OPPORTUNITYAMOUNT = value
            End Set
        End Property

        Private _ASKDATE As System.Nullable(Of Date)
        Public Property ASKDATE() As System.Nullable(Of Date)
            Get
                Return _ASKDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _ASKDATE = value
            End Set
        End Property

        Private _DESCRIPTION As String
        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property

        Private _PROSPECTPLANNAME As String
        Public Property PROSPECTPLANNAME() As String
            Get
                Return _PROSPECTPLANNAME
            End Get
            Set(ByVal value As String)
                _PROSPECTPLANNAME = value
            End Set
        End Property

    End Class

    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardProspectPlanDatalistFilterData

        <DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Private _CONSTITUENTID As System.Nullable(Of Guid)
        Public Property CONSTITUENTID() As System.Nullable(Of Guid)
            Get
                Return _CONSTITUENTID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _CONSTITUENTID = value
            End Set
        End Property

        Private _ISVISIBLE As System.Nullable(Of Boolean)
        Public Property ISVISIBLE() As System.Nullable(Of Boolean)
            Get
                Return _ISVISIBLE
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ISVISIBLE = value
            End Set
        End Property

        ''' <summary>
        ''' An optional currency Guid. It is sent only when set, like the other two filter values.
        ''' </summary>
        Private _SELECTEDCURRENCYID As System.Nullable(Of Guid)
        Public Property SELECTEDCURRENCYID() As System.Nullable(Of Guid)
            Get
                Return _SELECTEDCURRENCYID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _SELECTEDCURRENCYID = value
            End Set
        End Property

        ''' <summary>
        ''' Packs only the set values. For example, CONSTITUENTID and SELECTEDCURRENCYID set with
        ''' ISVISIBLE unset yields an item with two values. With none of the three set, the method
        ''' returns Nothing.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            Dim filterValues As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object = Nothing

            ' Boxing an empty nullable into Object produces Nothing, so unset properties reach
            ' SetValueIfNotNull as Nothing.
            value = CONSTITUENTID
            filterValues.SetValueIfNotNull( _
                "CONSTITUENTID", _
                value)

            value = ISVISIBLE
            filterValues.SetValueIfNotNull( _
                "ISVISIBLE", _
                value)

            value = SELECTEDCURRENCYID
            filterValues.SetValueIfNotNull( _
                "SELECTEDCURRENCYID", _
                value)

            ' An item with no values becomes Nothing, so the request carries no parameters rather
            ' than an empty item.
            If (filterValues.Values Is Nothing) OrElse (filterValues.Values.Count = 0) Then
                Return Nothing
            Else
                Return filterValues
            End If

        End Function

    End Class

End Namespace
