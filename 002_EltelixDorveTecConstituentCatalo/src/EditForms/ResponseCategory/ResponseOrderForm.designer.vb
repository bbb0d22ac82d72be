Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ResponseCategory
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ResponseCategory

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ResponseOrderForm")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Global.System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class ResponseOrderForm
        Inherits EditForm(Of ResponseOrderFormData)
        Public Property ID() As InArgument(Of Guid?)


        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ResponseOrderFormData)
            If (Me.ID.Expression IsNot Nothing) Then
                fd.ID = Me.ID.Get(context)
            End If
        End Sub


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
                Return "Response Category"
            End Get
        End Property
    End Class
End Namespace
