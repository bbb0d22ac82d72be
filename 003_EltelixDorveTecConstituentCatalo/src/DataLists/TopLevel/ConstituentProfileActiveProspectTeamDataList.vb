' Loads a constituent's active prospect team members, each with a name, role, date range and site.
' GetRows either takes a request the caller built or builds one itself. When a filter is given,
' the request's parameters come from the filter's CONSTITUENTID and ISVISIBLE values. The shared
' row factory is handed to DataListServices.GetListRows and calls the Friend row constructor on
' each string row. That constructor converts the two date columns and copies the rest as text.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentProfileActiveProspectTeamDataList

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Sent with every request from this class and checked against each parsed row, so requests
        ''' and row parsing stay tied to the same list.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("{8136fbe8-2844-4957-9ce3-cd6a949d43c0}")
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property


        ''' <summary>
        ''' Built once when the class is first used. It routes each string array from GetListRows to
        ''' the Friend row constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileActiveProspectTeamDataListRow) = New DataListRowFactoryDelegate(Of ConstituentProfileActiveProspectTeamDataListRow)(AddressOf CreateListRow)
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileActiveProspectTeamDataListRow
            Return New ConstituentProfileActiveProspectTeamDataListRow(rowValues)
        End Function


        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' A Nothing filter leaves the request as CreateRequest made it. A filter whose form ends
        ''' up with no values sets Parameters to Nothing.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileActiveProspectTeamDataListFilterData) As ConstituentProfileActiveProspectTeamDataListRow()
            Dim request As DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return GetRows(provider, request)
        End Function


        ''' <summary>
        ''' Use this overload after changing a request from CreateRequest yourself. It adds no
        ''' parameters.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileActiveProspectTeamDataListRow()
            Return DataListServices.GetListRows(Of ConstituentProfileActiveProspectTeamDataListRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentProfileActiveProspectTeamDataListRow
        'All private members.
        Private _NAME As String
        Private _ROLEDESCRIPTION As String
        ''' <summary>
        ''' Nullable, so a row can hold no start date. Filled from column 2 by
        ''' DataListStringValueToDate.
        ''' </summary>
        Private _DATEFROM As Nullable(Of Date)
        ''' <summary>
        ''' Nullable like DATEFROM and filled from column 3 by the same converter, so the two dates
        ''' are parsed the same way.
        ''' </summary>
        Private _DATETO As Nullable(Of Date)
        Private _POSITIONSITE As String

        ''' <summary>
        ''' Name
        ''' </summary>
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        ''' <summary>
        ''' Role
        ''' </summary>
        Public Property ROLEDESCRIPTION() As String
            Get
                Return _ROLEDESCRIPTION
            End Get
            Set(ByVal value As String)
                _ROLEDESCRIPTION = value
            End Set
        End Property

        ''' <summary>
        ''' Begin
        ''' </summary>
        Public Property DATEFROM() As Nullable(Of Date)
            Get
                Return _DATEFROM
            End Get
            Set(ByVal value As Nullable(Of Date))
                _DATEFROM = value
            End Set
        End Property

        ''' <summary>
        ''' End
        ''' </summary>
        Public Property DATETO() As Nullable(Of Date)
            Get
                Return _DATETO
            End Get
            Set(ByVal value As Nullable(Of Date))
                _DATETO = value
            End Set
        End Property

        ''' <summary>
        ''' Site
        ''' </summary>
        Public Property POSITIONSITE() As String
            Get
                Return _POSITIONSITE
            End Get
            Set(ByVal value As String)
                _POSITIONSITE = value
            End Set
        End Property


        Public Sub New()
        End Sub


        ''' <summary>
        ''' This constructor helps when we need to load a business object from a flat row of 
        ''' datalist output.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())

            ' Called before any index is read, with this list's SpecId, so a mismatch is reported
            ' against this list.
            DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ConstituentProfileActiveProspectTeamDataList.SpecId)

            ' Only columns 2 and 3 pass through a converter. Columns 0, 1 and 4 are stored exactly
            ' as received.
            _NAME = dataListRowValues(0)
            _ROLEDESCRIPTION = dataListRowValues(1)
            _DATEFROM = DataListUtility.DataListStringValueToDate(dataListRowValues(2))
            _DATETO = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
            _POSITIONSITE = dataListRowValues(4)
        End Sub


    End Class

    ''' <summary>
    ''' Holds two optional filter values. Each one that is left unset boxes to Nothing when the form
    ''' is built.
    ''' </summary>
    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentProfileActiveProspectTeamDataListFilterData


        ''' <summary>
        ''' Constituent id
        ''' </summary>
        Public Property CONSTITUENTID() As Nullable(Of Guid)
        ''' <summary>
        ''' Flag denoting whether or not it is visible on mobile
        ''' </summary>
        Public Property ISVISIBLE() As Nullable(Of Boolean)


        ''' <summary>
        ''' Adds CONSTITUENTID first, then ISVISIBLE. Both are Nullable, so an unset one boxes to
        ''' Nothing, while ISVISIBLE = False boxes to a real Boolean False. The two cases therefore
        ''' reach SetValueIfNotNull as different values. A form left with no values comes back as
        ''' Nothing.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim filterDataForm As DataFormItem = New DataFormItem()
            Dim datumAsObject As Object
            datumAsObject = Me.CONSTITUENTID
            filterDataForm.SetValueIfNotNull("CONSTITUENTID", datumAsObject)

            datumAsObject = Me.ISVISIBLE
            filterDataForm.SetValueIfNotNull("ISVISIBLE", datumAsObject)

            'Only return the filter if we actually have one or more values
            If filterDataForm.Values Is Nothing OrElse filterDataForm.Values.Count = 0 Then
                ' Returning Nothing here, rather than an empty form, is what GetRows then stores
                ' in the request's Parameters.
                Return Nothing
            End If
            Return filterDataForm
        End Function

    End Class

End Namespace
