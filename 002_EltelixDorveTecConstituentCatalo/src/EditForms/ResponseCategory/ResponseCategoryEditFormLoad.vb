' Exposes the response category edit form as two workflow activities, one that saves and one that
' loads, each bound to ResponseCategoryEditFormData through its generic base class. The Save
' activity adds no logic and only supplies catalog metadata, so its save behaviour comes entirely
' from EditFormSave. The Load activity passes the provider and record ID to the web API client's
' ResponseCategoryEditForm.LoadData and returns that result unchanged. Both classes report the
' same catalog name, description and record type, which marks them as the two halves of one form
' spec.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ResponseCategory
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ResponseCategory

    ''' <summary>
    ''' The toolbox attribute takes an embedded image resource name and the label shown for the
    ''' activity; the "(Save)" and "(Load)" suffixes on a shared prefix tell the two activities of
    ''' this form apart.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ResponseCategoryEditForm (Save)")> _
    <Global.System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ResponseCategoryEditFormSave
        Inherits EditFormSave(Of ResponseCategoryEditFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Response Category Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to edit response categories."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Response Category"
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
     "ResponseCategoryEditForm (Load)")> _
    <Global.System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class ResponseCategoryEditFormLoad
        Inherits EditFormLoad(Of ResponseCategoryEditFormData)

        ''' <summary>
        ''' Makes no checks of its own, so any error for a missing or unknown record ID comes from
        ''' the LoadData call rather than from this activity.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ResponseCategoryEditFormData
            Dim formData As ResponseCategoryEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ResponseCategory.ResponseCategoryEditForm.LoadData(provider, recordId)
            Return formData
        End Function

        ''' <summary>
        ''' These three values must stay identical to the Save class's values, because they are what
        ''' identify both activities with the same spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Response Category Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to edit response categories."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Response Category"
            End Get
        End Property
    End Class
End Namespace
