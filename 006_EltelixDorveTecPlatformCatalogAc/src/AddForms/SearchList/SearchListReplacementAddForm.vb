' Wraps the search list replacement add form from the catalog web API client as four workflow
' activities: a combined form, a Load activity, an Assign Values activity and a Save activity.
' Loading calls the client's static LoadData with only the web service provider, so the context
' record id the activities receive is never used. Assignment copies the two nullable Guid
' arguments, the search list id and its replacement id, onto the form data object only when each
' one is bound. The catalog name, description and record types are fixed literals repeated in
' three classes, so a change must be made in each of them.
Imports System
Imports System.ComponentModel
Imports System.Activities
Imports System.Collections.Generic
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SearchList

Namespace AddForms.SearchList

    ''' <summary>
    ''' This combined activity uses the fully qualified client type at the load call because inside
    ''' this class the bare name SearchListReplacementAddForm means the activity itself.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SearchListReplacementAddForm"), _
    Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class SearchListReplacementAddForm
        Inherits AddForm(Of SearchListReplacementAddFormData)

        ''' <summary>
        ''' Both ids are Nullable(Of Guid): an unbound argument is skipped, while a bound one that
        ''' evaluates to Nothing writes Nothing into the form data.
        ''' </summary>
        Public Property SEARCHLISTID As InArgument(Of Nullable(Of Guid))
        Public Property REPLACEMENTSEARCHLISTID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' The two ids are copied independently, and nothing here relates one value to the other.
        ''' For example, SEARCHLISTID bound to g1 with REPLACEMENTSEARCHLISTID unbound sets only
        ''' fd.SEARCHLISTID, to g1.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As SearchListReplacementAddFormData)
            If Me.SEARCHLISTID.Expression IsNot Nothing Then
                fd.SEARCHLISTID = Me.SEARCHLISTID.Get(context)
            End If
            If Me.REPLACEMENTSEARCHLISTID.Expression IsNot Nothing Then
                fd.REPLACEMENTSEARCHLISTID = Me.REPLACEMENTSEARCHLISTID.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' contextRecordId is accepted because the override signature requires it, but it is not
        ''' forwarded to the client.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As SearchListReplacementAddFormData
            Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SearchList.SearchListReplacementAddForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Search List Replacement Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Allows the user to define a system-wide replacement for an existing search list"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Search List"
            End Get
        End Property

        ''' <summary>
        ''' This returns an empty string, as do the Load and Save counterparts, and the literal has
        ''' to match across all three.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This Load-only counterpart makes the same provider-only LoadData call as the combined form.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "SearchListReplacementAddForm (Load)"), _
    Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class SearchListReplacementAddFormLoad
        Inherits AddFormLoad(Of SearchListReplacementAddFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As SearchListReplacementAddFormData
            Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SearchList.SearchListReplacementAddForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Search List Replacement Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Allows the user to define a system-wide replacement for an existing search list"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Search List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This Assign-only counterpart has the same two arguments and the same bound-only copy rule as
    ''' SearchListReplacementAddForm.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SearchListReplacementAddForm (Assign Values)")> _
    Public NotInheritable Class SearchListReplacementAddFormAssignValues
        Inherits FormDataAssignValues(Of SearchListReplacementAddFormData)

        Public Property SEARCHLISTID As InArgument(Of Nullable(Of Guid))
        Public Property REPLACEMENTSEARCHLISTID As InArgument(Of Nullable(Of Guid))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As SearchListReplacementAddFormData)
            If Me.SEARCHLISTID.Expression IsNot Nothing Then
                fd.SEARCHLISTID = Me.SEARCHLISTID.Get(context)
            End If
            If Me.REPLACEMENTSEARCHLISTID.Expression IsNot Nothing Then
                fd.REPLACEMENTSEARCHLISTID = Me.REPLACEMENTSEARCHLISTID.Get(context)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' This Save activity overrides only the catalog values, so the save itself comes entirely from
    ''' AddFormSave.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SearchListReplacementAddForm (Save)"), _
    Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class SearchListReplacementAddFormSave
        Inherits AddFormSave(Of SearchListReplacementAddFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Search List Replacement Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Allows the user to define a system-wide replacement for an existing search list"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Search List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

End Namespace
