' Load-only workflow activity for the constituent correspondence response edit form. Its one
' method fetches the form data for a record id through the same client LoadData call that the full
' edit form activity uses. It declares no input arguments because it only reads. The catalog
' properties return the same name, description and record type as the edit form and save
' activities for this form.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports System.Activities

Namespace EditForms.ConstituentCorrespondence

    ''' <summary>
    ''' The load designer and the edit template toolbox icon set this class apart from the save
    ''' activity, which uses the save designer.
    ''' </summary>
    <Designer(GetType(EditFormLoadDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute),
     "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png",
     "ConstituentCorrespondenceResponseEditForm (Load)")>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
    Public NotInheritable Class ConstituentCorrespondenceResponseEditFormLoad
        Inherits EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceResponseEditFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceResponseEditFormData

            ' Forwards provider and recordId unchanged to the client's shared LoadData and returns
            ' whatever it returns. No field is altered here.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceResponseEditForm.LoadData(provider, recordId)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Correspondence Response Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to add and edit constituent correspondence responses."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Correspondence"
            End Get
        End Property

    End Class

End Namespace
