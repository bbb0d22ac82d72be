' Workflow activity that loads the edit-form data for one business process job record and
' describes the catalog spec it represents. The load override passes the web service provider and
' record id straight to the web API client's LoadData and returns its result unchanged. Three
' read-only properties return fixed strings naming the spec, describing it and giving its record
' type.
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace EditForms.BusinessProcessJob


    ''' <summary>
    ''' Loads values for data entry controls from a catalog record of type EditForm.
    ''' </summary>
    <Designer(GetType(EditFormLoadDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BusinessProcessJobEditForm (Load)")> _
    Public NotInheritable Class BusinessProcessJobEditFormLoad
        Inherits EditFormLoad(Of WebApiClient.EditForms.BusinessProcessJob.BusinessProcessJobEditFormData)

        ''' <summary>
        ''' The provider and recordId are supplied to this override by the EditFormLoad base class,
        ''' and the returned object is the form data the rest of the workflow works with.
        ''' </summary>
        Protected Overloads Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As WebApiClient.EditForms.BusinessProcessJob.BusinessProcessJobEditFormData
            Dim fd = WebApiClient.EditForms.BusinessProcessJob.BusinessProcessJobEditForm.LoadData(provider, recordId)
            Return fd
        End Function

        ''' <summary>
        ''' These three strings are constants, so changing any of them changes how the activity
        ''' identifies its catalog spec and record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Business Process Job Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edits a job schedule for a business process."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Business Process Job"
            End Get
        End Property

    End Class
End Namespace
