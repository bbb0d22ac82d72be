Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.TopLevel
    ''' <summary>
    ''' Client wrapper for one server query view that returns volunteer assignments. Every member is
    ''' Shared, and each call builds its own load request from SpecId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileVolunteerJobsDataList
        ''' <summary>
        ''' Private, so the class cannot be instantiated; it is used only through its Shared
        ''' members.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Gets the unique identifier (System.Guid) that represents the query view spec
        ''' that returns the volunteer assignments for the current individual
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Fixed identifier of the server-side query view spec. CreateRequest uses it and the row
        ''' constructor reports against it, so changing it retargets both. The positional reads in
        ''' the row constructor must then match the new spec's output order.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("9861dc54-f405-4d67-b9e7-7cc240573f4f")

        Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileVolunteerJobsDataListRow
            Return New ConstituentProfileVolunteerJobsDataListRow(rowValues)
        End Function

        ''' <summary>
        ''' Creates a new query view load request using the Metal API Data List API Service.
        ''' </summary>
        ''' <param name="provider">The Metal WebService provider, used to
        ''' create a web service proxy to use to make the service request.</param>
        ''' <returns>A new <see cref="DataListLoadRequest"/>, which can be used to return rows for this query view spec using
        ''' the data list API service.</returns>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' With a Nothing filter, Parameters is left as CreateRequest set it. With a filter whose
        ''' values are all unset, BuildDataFormItemForFilter returns Nothing and Parameters is
        ''' overwritten with Nothing.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As ConstituentProfileVolunteerJobsDataListFilterData) As ConstituentProfileVolunteerJobsDataListRow()
            Dim request As DataListLoadRequest = CreateRequest(provider)
            If (filter IsNot Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Lets a caller adjust a request from CreateRequest before fetching. The filter overload
        ''' also ends here. Each string array returned by the service becomes one row through
        ''' CreateListRow.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileVolunteerJobsDataListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of ConstituentProfileVolunteerJobsDataListRow)(provider, _rowFactoryDelegate, request)
        End Function
        ''' <summary>
        ''' Created once when the class initialises and reused by every GetRows call.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProfileVolunteerJobsDataListRow) = AddressOf ConstituentProfileVolunteerJobsDataList.CreateListRow
    End Class

    ''' <summary>
    ''' Represents data returned from the ConstituentProfileVolunteerJobsDataList data list
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
    Public NotInheritable Class ConstituentProfileVolunteerJobsDataListRow
        Private _JOB As String
        Private _OCCURRENCE As String
        Private _LOCATION As String
        Private _STARTDATE As System.Nullable(Of Date)
        Private _LATEST As System.Nullable(Of Date)

        ''' <summary>
        ''' Returns or sets the name of the Job with a link to the Job
        ''' </summary>
        Public Property JOB() As String
            Get
                Return _JOB
            End Get
            Set(ByVal Value As String)
                _JOB = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the name of the Occurence (position/responsibility) with a link to the Occurence
        ''' </summary>
        Public Property OCCURRENCE() As String
            Get
                Return _OCCURRENCE
            End Get
            Set(ByVal Value As String)
                _OCCURRENCE = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the Location
        ''' </summary>
        Public Property LOCATION() As String
            Get
                Return _LOCATION
            End Get
            Set(ByVal Value As String)
                _LOCATION = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the Start Date of the job occurence for the volunteer
        ''' </summary>
        Public Property STARTDATE() As System.Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal Value As System.Nullable(Of Date))
                _STARTDATE = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the End Date of the job occurence for the volunteer
        ''' </summary>
        Public Property LATEST() As System.Nullable(Of Date)
            Get
                Return _LATEST
            End Get
            Set(ByVal Value As System.Nullable(Of Date))
                _LATEST = Value
            End Set
        End Property

        ''' <summary>
        ''' Initializes a new instance of the ConstituentProfileVolunteerJobsDataListRow class
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the ConstituentProfileVolunteerJobsDataListRow from data list output.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            ' Checks the output column count for this spec before any of the positional reads
            ' below.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ConstituentProfileVolunteerJobsDataList.SpecId)
            ' Values are read by position. The indexes must follow the spec's output column order,
            ' not the order the fields are declared in.
            Me._JOB = CType(dataListRowValues(0), System.String)
            Me._OCCURRENCE = CType(dataListRowValues(1), System.String)
            Me._LOCATION = CType(dataListRowValues(2), System.String)
            ' Both dates are parsed into Nullable(Of Date), so STARTDATE or LATEST may be Nothing.
            ' The three text columns above are stored without conversion.
            Me._STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
            Me._LATEST = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
        End Sub
    End Class

    ''' <summary>
    ''' Represents the filter data for the ConstituentProfileVolunteerJobsDataList data list
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
    Public NotInheritable Class ConstituentProfileVolunteerJobsDataListFilterData
        Private _CONSTITUENTID As System.Nullable(Of Guid)
        ''' <summary>
        ''' Returns or sets the CONSTITUENT ID
        ''' </summary>
        Public Property CONSTITUENTID() As System.Nullable(Of Guid)
            Get
                Return _CONSTITUENTID
            End Get
            Set(ByVal Value As System.Nullable(Of Guid))
                _CONSTITUENTID = Value
            End Set
        End Property

        Private _ISVISIBLE As System.Nullable(Of Boolean)
        ''' <summary>
        ''' Returns or sets the Is Visible flag
        ''' </summary>
        Public Property ISVISIBLE() As System.Nullable(Of Boolean)
            Get
                Return _ISVISIBLE
            End Get
            Set(ByVal Value As System.Nullable(Of Boolean))
                _ISVISIBLE = Value
            End Set
        End Property

        ''' <summary>
        ''' Each property is boxed into an Object before the call. An unset Nullable boxes to
        ''' Nothing, which is what SetValueIfNotNull receives for a value the caller never set.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim df As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim val As Object = Nothing

            val = CONSTITUENTID
            df.SetValueIfNotNull("CONSTITUENTID", val)

            val = ISVISIBLE
            df.SetValueIfNotNull("ISVISIBLE", val)

            ' An empty form becomes Nothing so that the request carries no parameter form at all.
            If (df.Values Is Nothing OrElse df.Values.Count = 0) Then
                Return Nothing
            Else
                Return df
            End If
        End Function
    End Class

End Namespace
