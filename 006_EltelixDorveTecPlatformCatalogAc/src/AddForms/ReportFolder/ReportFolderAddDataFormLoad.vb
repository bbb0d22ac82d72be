' Load step for the report folder add form. It requests the initial form data through the web API
' client and returns it, while assigning values and saving are done in other activities. Its load
' call and catalog spec strings mirror those in ReportFolderAddDataForm.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ReportFolder
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel

Namespace AddForms.ReportFolder

    ''' <summary>
    ''' Data form for adding a report folder.
    ''' </summary>
    <Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
    <CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0"), _
    Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ReportFolderAddDataForm (Load)")> _
    Public NotInheritable Class ReportFolderAddDataFormLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of ReportFolderAddDataFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ReportFolderAddDataFormData

            ' Only the provider is forwarded. The context and contextRecordId are not read, since
            ' this form has no context record.
            Dim fd As ReportFolderAddDataFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ReportFolder.ReportFolderAddDataForm.LoadData(provider)

            Return fd

        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Report Folder Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                ' Identical to the description in ReportFolderAddDataForm, so both classes present
                ' the same form.
                Return "Creates a folder on the report server"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Report Folder"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Empty, meaning no context record type applies to this form.
                Return ""
            End Get
        End Property
    End Class

End Namespace
