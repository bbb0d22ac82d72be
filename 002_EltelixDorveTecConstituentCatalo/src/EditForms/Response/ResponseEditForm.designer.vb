Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Response
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Response

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Global.System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ResponseEditForm")> _
    Public NotInheritable Class ResponseEditForm
        Inherits EditForm(Of ResponseEditFormData)
        Public Property RESPONSE() As InArgument(Of String)

        Public Property CODE() As InArgument(Of String)

        Public Property ISINACTIVE() As InArgument(Of Boolean?)


        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ResponseEditFormData)
            If (Me.RESPONSE.Expression IsNot Nothing) Then
                fd.RESPONSE = Me.RESPONSE.Get(context)
            End If
            If (Me.CODE.Expression IsNot Nothing) Then
                fd.CODE = Me.CODE.Get(context)
            End If
            If (Me.ISINACTIVE.Expression IsNot Nothing) Then
                fd.ISINACTIVE = Me.ISINACTIVE.Get(context)
            End If
        End Sub


        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ResponseEditFormData
            Dim formData As ResponseEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Response.ResponseEditForm.LoadData(provider, recordId)
            Return formData
        End Function


        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Response Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to edit responses."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Response"
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ResponseEditForm (Assign Values)")> _
    Public NotInheritable Class ResponseEditFormAssignValues
        Inherits FormDataAssignValues(Of ResponseEditFormData)

        Public Property RESPONSE() As InArgument(Of String)

        Public Property CODE() As InArgument(Of String)

        Public Property ISINACTIVE() As InArgument(Of Boolean?)


        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ResponseEditFormData)
            If (Me.RESPONSE.Expression IsNot Nothing) Then
                fd.RESPONSE = Me.RESPONSE.Get(context)
            End If
            If (Me.CODE.Expression IsNot Nothing) Then
                fd.CODE = Me.CODE.Get(context)
            End If
            If (Me.ISINACTIVE.Expression IsNot Nothing) Then
                fd.ISINACTIVE = Me.ISINACTIVE.Get(context)
            End If
        End Sub
    End Class
End Namespace
