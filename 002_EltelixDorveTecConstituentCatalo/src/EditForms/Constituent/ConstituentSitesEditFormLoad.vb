' Load-only activity for the constituent sites edit form. It fetches ConstituentSitesEditFormData
' through the web API client's LoadData using the provider and record id, and returns it without
' change. Its name, description and record type strings match the edit and save activities for
' this form.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent
    ''' <summary>
    ''' Binds EditFormLoadDesigner, the designer type used by each Load activity in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")>
    <ActivityToolboxInfo(
        GetType(ActivityToolboxInfoAttribute),
         "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png",
       "ConstituentSitesEditForm (Load)")>
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class ConstituentSitesEditFormLoad
        Inherits EditFormLoad(Of ConstituentSitesEditFormData)

        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentSitesEditFormData
            ' recordId goes through untouched, so an empty or Nothing value reaches LoadData as
            ' is.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentSitesEditForm.LoadData(provider, recordId)
        End Function

#Region "Constituent Sites Edit Form"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Sites Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit dataform for a constituent's sites."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
#End Region
    End Class
End Namespace
