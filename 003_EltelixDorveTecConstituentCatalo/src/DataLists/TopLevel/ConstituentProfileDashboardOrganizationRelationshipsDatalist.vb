' Fetches the rows of the organization relationships data list and turns each row into a typed
' object. Calling GetRows with a filter builds a request bound to SpecId and attaches the filter's
' parameters, if any. It then hands the request and the shared row factory to
' DataListServices.GetListRows. For each returned string array, the factory calls the row
' constructor, which reads every column by its fixed position. The filter type holds the optional
' constituent and visibility values and packs the ones that are set into a DataFormItem.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardOrganizationRelationshipsDatalist

        ''' <summary>
        ''' Parsed once from the constant when the type initializes. The same Guid names the list
        ''' when requests are built and is passed to the column check in the row constructor. It is
        ''' declared before the delegate, and shared fields initialize in textual order.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid(Constants.DataListSpecIds.ConstituentProfileDashboardOrganizationRelationshipsDatalist)
        ''' <summary>
        ''' Built once and reused for every call. GetListRows receives it so that it can turn each
        ''' raw string array into a row without knowing the row type.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardOrganizationRelationshipsDatalistRow) = AddressOf CreateListRow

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
        ''' Forwards to the Friend row constructor, so all column parsing and checking stays in the
        ''' row class.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardOrganizationRelationshipsDatalistRow
            Return New ConstituentProfileDashboardOrganizationRelationshipsDatalistRow(rowValues)
        End Function

        ''' <summary>
        ''' Returns a request tied to SpecId only; no parameters are set here. Callers can add their
        ''' own before passing it to the request overload of GetRows.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows( _
            ByVal provider As DorveTecWebServiceProvider, _
            ByVal filter As ConstituentProfileDashboardOrganizationRelationshipsDatalistFilterData _
        ) As ConstituentProfileDashboardOrganizationRelationshipsDatalistRow()

            Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' A Nothing filter leaves Parameters as CreateRequest returned it. A filter with no
            ' values set gives Nothing from BuildDataFormItemForFilter, so Parameters is then
            ' assigned Nothing.
            If Not filter Is Nothing Then request.Parameters = filter.BuildDataFormItemForFilter
            Return GetRows(provider, request)
        End Function

        Public Shared Function GetRows( _
            ByVal provider As DorveTecWebServiceProvider, _
            ByVal request As ServiceProxy.DataListLoadRequest _
        ) As ConstituentProfileDashboardOrganizationRelationshipsDatalistRow()

            ' Both overloads end here, so this is the single point where rows are loaded and built
            ' through the shared factory.
            Return DataListServices.GetListRows( _
                Of ConstituentProfileDashboardOrganizationRelationshipsDatalistRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

    <Serializable(), _
     GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardOrganizationRelationshipsDatalistRow

        ''' <summary>
        ''' Leaves the string fields Nothing, the dates without a value and the flags False. Only
        ''' the Friend constructor fills a row from list output.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            MyBase.New()

            ' Runs before any index is read, passing the count 7 and SpecId so that a mismatch can
            ' be reported against this list.
            DataListServices.ValidateDataListOutputColumnCount( _
                7, _
                dataListRowValues, _
                ConstituentProfileDashboardOrganizationRelationshipsDatalist.SpecId)

            ' Each field reads a fixed position, so the order here must match the column order of
            ' the list's output. Positions 0 to 2 are kept as raw strings.
            _NAME = dataListRowValues(0)
            _RELATIONSHIP = dataListRowValues(1)
            _POSITION = dataListRowValues(2)
            ' Positions 3 and 4 become nullable dates and positions 5 to 7 become Booleans, all
            ' through DataListUtility.
            _STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
            _ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
            _ISCONTACT = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
            _ISPRIMARYBUSINESS = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
            _ISMATCHINGGIFTRELATIONSHIP = DataListUtility.DataListStringValueToBool(dataListRowValues(7))

        End Sub

        Private _NAME As String
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        Private _RELATIONSHIP As String
        Public Property RELATIONSHIP() As String
            Get
                Return _RELATIONSHIP
            End Get
            Set(ByVal value As String)
                _RELATIONSHIP = value
            End Set
        End Property

        Private _POSITION As String
        Public Property POSITION() As String
            Get
                Return _POSITION
            End Get
            Set(ByVal value As String)
                _POSITION = value
            End Set
        End Property

        Private _STARTDATE As System.Nullable(Of Date)
        Public Property STARTDATE() As System.Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _STARTDATE = value
            End Set
        End Property

        Private _ENDDATE As System.Nullable(Of Date)
        Public Property ENDDATE() As System.Nullable(Of Date)
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _ENDDATE = value
            End Set
        End Property

        Private _ISCONTACT As Boolean
        Public Property ISCONTACT() As Boolean
            Get
                Return _ISCONTACT
            End Get
            Set(ByVal value As Boolean)
                _ISCONTACT = value
            End Set
        End Property

        Private _ISPRIMARYBUSINESS As Boolean
        Public Property ISPRIMARYBUSINESS() As Boolean
            Get
                Return _ISPRIMARYBUSINESS
            End Get
            Set(ByVal value As Boolean)
                _ISPRIMARYBUSINESS = value
            End Set
        End Property

        Private _ISMATCHINGGIFTRELATIONSHIP As Boolean
        Public Property ISMATCHINGGIFTRELATIONSHIP() As Boolean
            Get
                Return _ISMATCHINGGIFTRELATIONSHIP
            End Get
            Set(ByVal value As Boolean)
                _ISMATCHINGGIFTRELATIONSHIP = value
            End Set
        End Property

    End Class

    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardOrganizationRelationshipsDatalistFilterData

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
        ''' Builds the filter parameters. For example, if CONSTITUENTID is set and ISVISIBLE is not,
        ''' the item is given only the CONSTITUENTID value and is returned. If neither is set, the
        ''' method returns Nothing.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            Dim filterValues As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object = Nothing

            ' Boxing a Nullable with no value yields Nothing, so an unset property reaches
            ' SetValueIfNotNull as Nothing rather than as an empty Nullable.
            value = CONSTITUENTID
            filterValues.SetValueIfNotNull( _
                "CONSTITUENTID", _
                value)

            value = ISVISIBLE
            filterValues.SetValueIfNotNull( _
                "ISVISIBLE", _
                value)

            ' Returning Nothing when no values were recorded means the request carries no
            ' parameter item at all, rather than an empty one.
            If (filterValues.Values Is Nothing) OrElse (filterValues.Values.Count = 0) Then
                Return Nothing
            Else
                Return filterValues
            End If

        End Function

    End Class

End Namespace
