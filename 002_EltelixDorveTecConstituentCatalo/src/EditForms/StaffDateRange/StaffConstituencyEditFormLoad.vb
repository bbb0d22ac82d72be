' Supplies the load half of the staff constituency edit form as a workflow activity typed to
' StaffConstituencyEditFormData. The load step forwards the provider and record ID to
' StaffConstituencyEditForm.LoadData in the web API client and returns its result. The catalog
' properties return fixed strings that the matching Save activity repeats.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.StaffDateRange
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.StaffDateRange

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
     "StaffConstituencyEditForm (Load)")> _
    <Global.System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class StaffConstituencyEditFormLoad
        Inherits EditFormLoad(Of StaffConstituencyEditFormData)

        ''' <summary>
        ''' Has no branching or checks, so the result and any failure come straight from LoadData.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As StaffConstituencyEditFormData
            Dim formData As StaffConstituencyEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.StaffDateRange.StaffConstituencyEditForm.LoadData(provider, recordId)
            Return formData
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Staff Constituency Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to edit a staff constituency of a constituent."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                ' The record type "Staff Date Range" matches the namespace this form lives in, not
                ' the form's name, and the Save activity must report the same value.
                Return "Staff Date Range"
            End Get
        End Property
    End Class
End Namespace
