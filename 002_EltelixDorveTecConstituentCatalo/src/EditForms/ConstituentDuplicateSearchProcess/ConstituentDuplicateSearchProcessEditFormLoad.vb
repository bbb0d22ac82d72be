' Load-only workflow activity for the constituent duplicate search process edit form, which its
' description calls a duplicate search parameter set. It fetches the form data for a record id
' through the client's shared LoadData. It has no inputs and no assign step of its own. The name,
' description and record type it returns are the same as in the matching save activity.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports System.Activities

Namespace EditForms.ConstituentDuplicateSearchProcess

    ''' <summary>
    ''' The toolbox label ending in (Load) and the load designer set this class apart from the save
    ''' activity for the same data type.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
     "ConstituentDuplicateSearchProcessEditForm (Load)")> _
    Public NotInheritable Class ConstituentDuplicateSearchProcessEditFormLoad
        Inherits EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchProcess.ConstituentDuplicateSearchProcessEditFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchProcess.ConstituentDuplicateSearchProcessEditFormData

            ' Passes provider and recordId unchanged to the client's shared LoadData and returns
            ' its result without altering any field.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchProcess.ConstituentDuplicateSearchProcessEditForm.LoadData(provider, recordId)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Duplicate Search Process Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Form for editing a constituent duplicate search parameter set."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Duplicate Search Process"
            End Get
        End Property

    End Class

End Namespace
