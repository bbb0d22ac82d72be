' Looks up financial institution search results. CreateRequest asks SearchListServices for a load
' request built from the provider and SpecId. GetIDs returns the string IDs that
' SearchListServices.GetSearchResultIDs produces for that request. The filter overload is a
' shortcut: it builds the request, attaches the filter's DataFormItem when a filter is given, and
' delegates to the request overload. Calling CreateRequest directly lets a caller adjust the
' request before passing it to the second overload.
#Region "Using directives"
Imports System
Imports System.Resources

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Sr = Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace SearchLists.FinancialInstitution

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FinancialInstitutionSearch
#Region "Fields"
        Private Shared ReadOnly _specId As Guid
#End Region
#Region "Constructors"
        ''' <summary>
        ''' The constructor is private, so the class is used only through its Shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
#End Region
#Region "Properties"
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
#End Region
#Region "Methods"
        Public Shared Function CreateRequest( _
                    ByVal provider As DorveTecWebServiceProvider) As Sr.SearchListLoadRequest

            Return SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
        End Function
        Public Shared Function GetIDs( _
                    ByVal provider As DorveTecWebServiceProvider, _
                    ByVal filter As FinancialInstitutionSearchFilterData) As String()
            Dim r As Sr.SearchListLoadRequest

            r = CreateRequest(provider)
            If (Not filter Is Nothing) Then
                r.Filter = filter.BuildDataFormItemForFilter()
            End If
            Return GetIDs(provider, r)
        End Function
        Public Shared Function GetIDs( _
                    ByVal provider As DorveTecWebServiceProvider, _
                    ByVal request As Sr.SearchListLoadRequest) As String()

            Return SearchListServices.GetSearchResultIDs(provider, request)
        End Function
#End Region
    End Class

End Namespace
