' Runs the staff search list through the web service by its fixed SpecId, following the same
' pattern as RecordSearch. CreateRequest builds a request, one GetIDs overload fills its Filter
' from a StaffSearchFilterData, and the other sends a prepared request to GetSearchResultIDs and
' returns the IDs as strings.
Imports Microsoft.VisualBasic
Imports System
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace SearchLists.Constituent
''' <summary>
''' Contains static methods for working with the <i>Staff Search</i>. 
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class StaffSearch

    Private Sub New()
    End Sub
    Private Shared ReadOnly _specId As Guid = New Guid("4b7ba498-3872-4c61-9b7f-9ff186989443")
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest
        Return Eltelix.DorveTec.WebAPI.SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
    End Function
    Public Shared Function GetIDs(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As StaffSearchFilterData) As String()
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
        ' A Nothing filter leaves Filter as CreateRequest made it. A filter whose builder returns
        ' Nothing sets Filter to Nothing.
        If filter IsNot Nothing Then request.Filter = filter.BuildDataFormItemForFilter
        Return GetIDs(provider, request)
    End Function
    Public Shared Function GetIDs(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest) As String()
        Return Eltelix.DorveTec.WebAPI.SearchListServices.GetSearchResultIDs(provider, request)
    End Function
    
End Class
End Namespace
