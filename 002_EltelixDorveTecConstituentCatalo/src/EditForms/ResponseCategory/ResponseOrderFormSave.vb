' Wraps the response order form in a Save activity and a Load activity over ResponseOrderFormData,
' following the same pattern as the response category pair. Save overrides only catalog metadata
' and takes its behaviour from EditFormSave. Load delegates to ResponseOrderForm.LoadData in the
' web API client and returns its result unchanged. Both classes give the same name, description
' and record type, which ties them to a single spec.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ResponseCategory
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ResponseCategory

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ResponseOrderForm (Save)")> _
    <Global.System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ResponseOrderFormSave
        Inherits EditFormSave(Of ResponseOrderFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Response Order Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to order responses."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                ' The record type is "Response Category", the same as for the response category
                ' edit form, so both specs sit under one record type and differ only in name and
                ' description.
                Return "Response Category"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' These attributes are listed in a different order than on the Save class, which has no effect
    ''' because attribute order carries no meaning.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <Global.System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
    "ResponseOrderForm (Load)")> _
    Public NotInheritable Class ResponseOrderFormLoad
        Inherits EditFormLoad(Of ResponseOrderFormData)

        ''' <summary>
        ''' Fetches the order form for the given record through the provider and returns it as is,
        ''' so the form's contents depend entirely on what LoadData produces.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ResponseOrderFormData
            Dim formData As ResponseOrderFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ResponseCategory.ResponseOrderForm.LoadData(provider, recordId)
            Return formData
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Response Order Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to order responses."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                ' Keep this value matched with the Save class's record type so that the pair stays
                ' in agreement.
                Return "Response Category"
            End Get
        End Property
    End Class
End Namespace
