' A search-list load activity for batches. GetSearchListRows makes a new BatchSearchFilterData and
' has AssignValuesToFilterData copy each argument that has a bound expression. It then passes the
' filter and provider to BatchSearch.GetIDs and returns the ID strings it gets back. The nine
' InArgument properties are the only inputs, and each call starts from a fresh filter, so nothing
' carries over between runs.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace SearchLists.Batch
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "BatchSearch (Load)")> _
<Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))> _
Public NotInheritable Class BatchSearchLoad
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Batch Search"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Search form for batches."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

    #Region "Properties"
    
    Public Property BATCHNUMBER As InArgument(Of String)
    
    Public Property DESCRIPTION As InArgument(Of String)
    
    Public Property CREATEDBY As InArgument(Of String)
    
    ''' <summary>
    ''' DATECREATED is a nullable DateTime, and it is passed on without any date normalisation here.
    ''' </summary>
    Public Property DATECREATED As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
    
    ''' <summary>
    ''' Unlike the nullable arguments, STATUSCODE uses the filter data's own STATUSCODEVALUES
    ''' enumeration, so it cannot hold Nothing.
    ''' </summary>
    Public Property STATUSCODE As InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Batch.BatchSearchFilterData.STATUSCODEVALUES)
    
    Public Property CATEGORY As InArgument(Of String)
    
    Public Property BATCHTYPE As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    
    Public Property EFTFILECREATED As InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property CREDITCARDPROCESSING As InArgument(Of Global.System.Nullable(Of Boolean))
    
    #End Region
    
    ''' <summary>
    ''' GetIDs decides which batches match. This method only builds the filter and returns the array
    ''' untouched.
    ''' </summary>
    Protected Overrides Function GetSearchListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As String()
        Dim fd As new Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Batch.BatchSearchFilterData
        AssignValuesToFilterData(activityContext, fd)
        
        Dim ids As String()
        ids = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Batch.BatchSearch.GetIDs(provider, fd)
        Return ids
    End Function

    ''' <summary>
    ''' Each argument is copied only when an expression is bound to it. For example, binding
    ''' BATCHNUMBER and EFTFILECREATED sets just those two fields, and the other seven keep what the
    ''' new filter object started with. The checks are independent, so adding a new argument means
    ''' adding one more block like these.
    ''' </summary>
    Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Batch.BatchSearchFilterData)
        If (BATCHNUMBER.Expression IsNot Nothing) Then
            fd.BATCHNUMBER = BATCHNUMBER.Get(context)
        End If
        If (DESCRIPTION.Expression IsNot Nothing) Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If
        If (CREATEDBY.Expression IsNot Nothing) Then
            fd.CREATEDBY = CREATEDBY.Get(context)
        End If
        If (DATECREATED.Expression IsNot Nothing) Then
            fd.DATECREATED = DATECREATED.Get(context)
        End If
        ' Once STATUSCODE is bound, it always writes an enum member into the filter. It never
        ' leaves the field at its initial value.
        If (STATUSCODE.Expression IsNot Nothing) Then
            fd.STATUSCODE = STATUSCODE.Get(context)
        End If
        If (CATEGORY.Expression IsNot Nothing) Then
            fd.CATEGORY = CATEGORY.Get(context)
        End If
        ' BATCHTYPE and the two Boolean flags below are nullable, so a bound expression that
        ' yields Nothing overwrites the field with Nothing.
        If (BATCHTYPE.Expression IsNot Nothing) Then
            fd.BATCHTYPE = BATCHTYPE.Get(context)
        End If
        If (EFTFILECREATED.Expression IsNot Nothing) Then
            fd.EFTFILECREATED = EFTFILECREATED.Get(context)
        End If
        If (CREDITCARDPROCESSING.Expression IsNot Nothing) Then
            fd.CREDITCARDPROCESSING = CREDITCARDPROCESSING.Get(context)
        End If
    End Sub
End Class
End Namespace
