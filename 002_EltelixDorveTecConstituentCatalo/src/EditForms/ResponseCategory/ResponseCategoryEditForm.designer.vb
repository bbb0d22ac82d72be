Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ResponseCategory
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ResponseCategory

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Global.System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ResponseCategoryEditForm")> _
    Public NotInheritable Class ResponseCategoryEditForm
        Inherits EditForm(Of ResponseCategoryEditFormData)
        Public Property NAME() As InArgument(Of String)

        Public Property SORTMETHODCODE() As InArgument(Of ResponseCategoryEditFormData.SORTMETHODCODEVALUES)

        Public Property ISINACTIVE() As InArgument(Of Boolean?)


        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ResponseCategoryEditFormData)
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If (Me.SORTMETHODCODE.Expression IsNot Nothing) Then
                fd.SORTMETHODCODE = Me.SORTMETHODCODE.Get(context)
            End If
            If (Me.ISINACTIVE.Expression IsNot Nothing) Then
                fd.ISINACTIVE = Me.ISINACTIVE.Get(context)
            End If
        End Sub


        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ResponseCategoryEditFormData
            Dim formData As ResponseCategoryEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ResponseCategory.ResponseCategoryEditForm.LoadData(provider, recordId)
            Return formData
        End Function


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
