' Wraps the constituent correspondence response edit form as a workflow activity that declares no
' input arguments. ExecuteDataFormLoad fetches the record's form data through the web API client's
' shared LoadData. AssignValuesToFormData has an empty body, so it writes no field and leaves fd
' exactly as passed in. The catalog properties return strings identical to those in the matching
' Load and Save activities.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports System.Activities

Namespace EditForms.ConstituentCorrespondence

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
     "ConstituentCorrespondenceResponseEditForm")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class ConstituentCorrespondenceResponseEditForm
        Inherits EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceResponseEditFormData)

        ''' <summary>
        ''' No arguments are declared, so there is nothing to copy, and every field of fd keeps the
        ''' value it already holds.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceResponseEditFormData)

        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceResponseEditFormData

            ' Passes provider and recordId straight to the client's shared LoadData and returns
            ' its result unchanged.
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
