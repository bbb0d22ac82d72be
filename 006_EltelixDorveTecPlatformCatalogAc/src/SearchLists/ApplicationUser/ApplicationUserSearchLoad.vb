' A search-list load activity for application users. GetSearchListRows creates an
' ApplicationUserSearchFilterData, lets AssignValuesToFilterData copy in every argument that has a
' bound expression, and calls ApplicationUserSearch.GetIDs with the provider and that filter. The
' resulting ID strings are returned to the base SearchListLoad. The seven InArgument properties
' are the only search inputs, and a new filter is built on every call.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace SearchLists.ApplicationUser
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "ApplicationUserSearch (Load)")> _
<Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))> _
Public NotInheritable Class ApplicationUserSearchLoad
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Application User Search"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Used to search for Application Users"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

    #Region "Properties"
    
    Public Property LOGINNAME As InArgument(Of String)
    
    Public Property DISPLAYNAME As InArgument(Of String)
    
    Public Property CONSTITUENTNAME As InArgument(Of String)
    
    ''' <summary>
    ''' ISSYSADMIN, CURRENCYSETID and EXACTMATCHONLY are nullable, so they can carry Nothing as well
    ''' as a value.
    ''' </summary>
    Public Property ISSYSADMIN As InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property CURRENCYSETID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    
    Public Property EXACTMATCHONLY As InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property CUSTOMAUTHENTICATIONNAME As InArgument(Of String)
    
    #End Region
    
    ''' <summary>
    ''' The result of GetIDs is returned as is, including an empty array or Nothing.
    ''' </summary>
    Protected Overrides Function GetSearchListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As String()
        Dim fd As new Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.ApplicationUser.ApplicationUserSearchFilterData
        AssignValuesToFilterData(activityContext, fd)
        
        Dim ids As String()
        ids = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.ApplicationUser.ApplicationUserSearch.GetIDs(provider, fd)
        Return ids
    End Function

    ''' <summary>
    ''' Only arguments with a bound expression are copied. For example, binding LOGINNAME and
    ''' ISSYSADMIN sets those two fields, and DISPLAYNAME, CONSTITUENTNAME, CURRENCYSETID,
    ''' EXACTMATCHONLY and CUSTOMAUTHENTICATIONNAME stay at the filter object's initial values. The
    ''' checks are independent, so their order does not affect the result.
    ''' </summary>
    Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.ApplicationUser.ApplicationUserSearchFilterData)
        If (LOGINNAME.Expression IsNot Nothing) Then
            fd.LOGINNAME = LOGINNAME.Get(context)
        End If
        If (DISPLAYNAME.Expression IsNot Nothing) Then
            fd.DISPLAYNAME = DISPLAYNAME.Get(context)
        End If
        If (CONSTITUENTNAME.Expression IsNot Nothing) Then
            fd.CONSTITUENTNAME = CONSTITUENTNAME.Get(context)
        End If
        If (ISSYSADMIN.Expression IsNot Nothing) Then
            fd.ISSYSADMIN = ISSYSADMIN.Get(context)
        End If
        If (CURRENCYSETID.Expression IsNot Nothing) Then
            fd.CURRENCYSETID = CURRENCYSETID.Get(context)
        End If
        ' If EXACTMATCHONLY is bound to an expression that evaluates to Nothing, the field is set
        ' to Nothing rather than left untouched.
        If (EXACTMATCHONLY.Expression IsNot Nothing) Then
            fd.EXACTMATCHONLY = EXACTMATCHONLY.Get(context)
        End If
        If (CUSTOMAUTHENTICATIONNAME.Expression IsNot Nothing) Then
            fd.CUSTOMAUTHENTICATIONNAME = CUSTOMAUTHENTICATIONNAME.Get(context)
        End If
    End Sub
End Class
End Namespace
