' Loads the prospect summary data list as an array of
' ConstituentProfileDashboardProspectSummaryDatalistRow. GetRows builds a request for SpecId, sets
' its parameters from the filter when one is given, and passes it with the shared factory to
' DataListServices.GetListRows.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardProspectSummaryDatalist

        ''' <summary>
        ''' Created once from the constant and declared before the delegate. CreateRequest uses it
        ''' to name the list.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid(Constants.DataListSpecIds.ConstituentProfileDashboardProspectSummaryDatalist)
        ''' <summary>
        ''' GetListRows calls this shared factory for every returned row.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardProspectSummaryDatalistRow) = AddressOf CreateListRow

        ' the use of a private constructor forces this class to be treated as a "static" class.
        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardProspectSummaryDatalistRow
            Return New ConstituentProfileDashboardProspectSummaryDatalistRow(rowValues)
        End Function

        ''' <summary>
        ''' A request bound only to SpecId. Callers can add parameters and use the request overload
        ''' of GetRows.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows( _
            ByVal provider As DorveTecWebServiceProvider, _
            ByVal filter As ConstituentProfileDashboardProspectSummaryDatalistFilterData _
        ) As ConstituentProfileDashboardProspectSummaryDatalistRow()

            Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' With a Nothing filter, the request keeps the parameters CreateRequest gave it.
            If Not filter Is Nothing Then request.Parameters = filter.BuildDataFormItemForFilter
            Return GetRows(provider, request)
        End Function

        Public Shared Function GetRows( _
            ByVal provider As DorveTecWebServiceProvider, _
            ByVal request As ServiceProxy.DataListLoadRequest _
        ) As ConstituentProfileDashboardProspectSummaryDatalistRow()

            ' Both GetRows overloads end here.
            Return DataListServices.GetListRows( _
                Of ConstituentProfileDashboardProspectSummaryDatalistRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

End Namespace
