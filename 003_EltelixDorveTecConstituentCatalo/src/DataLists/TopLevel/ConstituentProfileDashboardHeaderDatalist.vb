#Region "Imports statements"

Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace DataLists.TopLevel

    ''' <summary>
    ''' Data List Implementation Class
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardHeaderDatalist

        ''' <summary>
        ''' Identifies which data list the service runs. The row class also passes this value when
        ''' it checks the column count, so both use this one Guid.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("ce2b4f84-347a-4e1f-8bd7-6bb05da6680b")

        ''' <summary>
        ''' Built once and shared by every GetRows call. Each row array from the service goes
        ''' through CreateListRow into the Friend row constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardHeaderDatalistRow) = AddressOf CreateListRow

        ''' <summary>
        ''' Private, so the class cannot be created; every member is Shared.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Spec Id
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a datalist row object
        ''' </summary>
        Private Shared Function CreateListRow(rowValues As String()) As ConstituentProfileDashboardHeaderDatalistRow

            Return New ConstituentProfileDashboardHeaderDatalistRow(rowValues)

        End Function

        ''' <summary>
        ''' Creates a request object to load rows from the data list
        ''' service.
        ''' </summary>
        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataListLoadRequest

            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)

        End Function

        ''' <summary>
        ''' Returns rows from the data list service based on the filters'
        ''' criteria.
        ''' </summary>
        ''' <param name="provider">
        ''' The service provider to use when executing the data list
        ''' service.
        ''' </param>
        ''' <param name="filter">
        ''' An object that is used to assign criteria values for one or
        ''' more filters. Pass null (nothing in Visual Basic) if no
        ''' filtering should be applied.
        ''' </param>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, filter As ConstituentProfileDashboardHeaderDatalistFilterData) As ConstituentProfileDashboardHeaderDatalistRow()

            ' The request is built first so that a filter can replace its Parameters before it is
            ' sent.
            Dim request As DataListLoadRequest = CreateRequest(provider)

            ' With filter Nothing, Parameters keeps what CreateRequest set. A filter without a
            ' constituent writes Nothing into Parameters.
            If Not filter Is Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If

            Return GetRows(provider, request)

        End Function

        ''' <summary>
        ''' Returns rows from the data list service based on the filters'
        ''' criteria.
        ''' </summary>
        ''' <param name="provider">
        ''' The service provider to use when executing the data list
        ''' service.
        ''' </param>
        ''' <param name="request">
        ''' The request information to use when retrieving the data list
        ''' rows.
        ''' </param>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, request As DataListLoadRequest) As ConstituentProfileDashboardHeaderDatalistRow()

            ' Returns one typed row per string array, built through _rowFactoryDelegate.
            Return DataListServices.GetListRows(Of ConstituentProfileDashboardHeaderDatalistRow)(provider, _rowFactoryDelegate, request)

        End Function

    End Class

End Namespace
