' Retrieves the primary contact data list and builds one typed row per returned string array.
' GetRows creates a request for SpecId, adds the filter's DataFormItem when a filter is passed,
' and delegates to DataListServices.GetListRows with the shared row factory. The factory calls the
' Friend row constructor. That constructor keeps positions 0 to 7 as strings and turns position 8
' into a nullable date. The filter packs its set constituent and visibility values, returning
' Nothing when none are set.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardPrimaryContactDatalist

        ''' <summary>
        ''' Initialized once from the constant, and ahead of the delegate in textual order. It is
        ''' read by CreateRequest and by the row constructor's column check.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid(Constants.DataListSpecIds.ConstituentProfileDashboardPrimaryContactDatalist)
        ''' <summary>
        ''' A shared factory that GetListRows invokes once for each row.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardPrimaryContactDatalistRow) = AddressOf CreateListRow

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
        ''' Sends parsing to the Friend constructor of the row type.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardPrimaryContactDatalistRow
            Return New ConstituentProfileDashboardPrimaryContactDatalistRow(rowValues)
        End Function

        ''' <summary>
        ''' Yields a request for this list with no parameters of its own. Callers can add parameters
        ''' and pass it to the request overload of GetRows.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows( _
            ByVal provider As DorveTecWebServiceProvider, _
            ByVal filter As ConstituentProfileDashboardPrimaryContactDatalistFilterData _
        ) As ConstituentProfileDashboardPrimaryContactDatalistRow()

            Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' A Nothing filter keeps the request's parameters as created. A filter whose
            ' properties are all unset makes Parameters Nothing.
            If Not filter Is Nothing Then request.Parameters = filter.BuildDataFormItemForFilter
            Return GetRows(provider, request)
        End Function

        Public Shared Function GetRows( _
            ByVal provider As DorveTecWebServiceProvider, _
            ByVal request As ServiceProxy.DataListLoadRequest _
        ) As ConstituentProfileDashboardPrimaryContactDatalistRow()

            ' The only path by which rows are fetched and built, for both overloads.
            Return DataListServices.GetListRows( _
                Of ConstituentProfileDashboardPrimaryContactDatalistRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

    <Serializable(), _
     GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardPrimaryContactDatalistRow

        ''' <summary>
        ''' Leaves every string Nothing and DATEADDED without a value.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            MyBase.New()

            ' Checked first, with the count 8 and SpecId, before the indexed reads below.
            DataListServices.ValidateDataListOutputColumnCount( _
                8, _
                dataListRowValues, _
                ConstituentProfileDashboardPrimaryContactDatalist.SpecId)

            ' Fixed positions tie each field to the list's output order. The three DONOT columns
            ' at positions 2 to 4 are kept as raw strings, not converted to Booleans.
            _NAME = dataListRowValues(0)
            _ADDRESS = dataListRowValues(1)
            _DONOTMAIL = dataListRowValues(2)
            _DONOTEMAIL = dataListRowValues(3)
            _DONOTPHONE = dataListRowValues(4)
            _WEBADDRESS = dataListRowValues(5)
            _NUMBER = dataListRowValues(6)
            _EMAILADDRESS = dataListRowValues(7)
            ' Only position 8 is converted, into a nullable date by DataListUtility.
            _DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(8))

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

        Private _ADDRESS As String
        Public Property ADDRESS() As String
            Get
                Return _ADDRESS
            End Get
            Set(ByVal value As String)
                _ADDRESS = value
            End Set
        End Property

        Private _DONOTMAIL As String
        Public Property DONOTMAIL() As String
            Get
                Return _DONOTMAIL
            End Get
            Set(ByVal value As String)
                _DONOTMAIL = value
            End Set
        End Property

        Private _DONOTEMAIL As String
        Public Property DONOTEMAIL() As String
            Get
                Return _DONOTEMAIL
            End Get
            Set(ByVal value As String)
                _DONOTEMAIL = value
            End Set
        End Property

        Private _DONOTPHONE As String
        Public Property DONOTPHONE() As String
            Get
                Return _DONOTPHONE
            End Get
            Set(ByVal value As String)
                _DONOTPHONE = value
            End Set
        End Property

        Private _WEBADDRESS As String
        Public Property WEBADDRESS() As String
            Get
                Return _WEBADDRESS
            End Get
            Set(ByVal value As String)
                _WEBADDRESS = value
            End Set
        End Property

        Private _NUMBER As String
        Public Property NUMBER() As String
            Get
                Return _NUMBER
            End Get
            Set(ByVal value As String)
                _NUMBER = value
            End Set
        End Property

        Private _EMAILADDRESS As String
        Public Property EMAILADDRESS() As String
            Get
                Return _EMAILADDRESS
            End Get
            Set(ByVal value As String)
                _EMAILADDRESS = value
            End Set
        End Property

        Private _DATEADDED As System.Nullable(Of Date)
        Public Property DATEADDED() As System.Nullable(Of Date)
            Get
                Return _DATEADDED
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _DATEADDED = value
            End Set
        End Property

    End Class

    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardPrimaryContactDatalistFilterData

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
        ''' Returns an item holding only the filter values that are set. For example, CONSTITUENTID
        ''' set with ISVISIBLE unset gives an item with one value.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            Dim filterValues As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object = Nothing

            ' Assigning an empty nullable to Object gives Nothing, which is what reaches
            ' SetValueIfNotNull for unset properties.
            value = CONSTITUENTID
            filterValues.SetValueIfNotNull( _
                "CONSTITUENTID", _
                value)

            value = ISVISIBLE
            filterValues.SetValueIfNotNull( _
                "ISVISIBLE", _
                value)

            ' No recorded values means Nothing is returned, so the request gets no parameter item.
            If (filterValues.Values Is Nothing) OrElse (filterValues.Values.Count = 0) Then
                Return Nothing
            Else
                Return filterValues
            End If

        End Function

    End Class

End Namespace
