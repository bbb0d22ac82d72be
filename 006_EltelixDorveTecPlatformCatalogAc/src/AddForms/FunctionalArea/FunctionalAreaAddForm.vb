' Builds the add-form data for a functional area. It has a single input, FUNCTIONALAREASPECXML,
' which is copied into the form data only when bound to an expression. ExecuteDataFormLoad gets
' the starting data from the web API client using only the provider. The context record type is an
' empty string, unlike the export process forms, which name one.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.FunctionalArea
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.FunctionalArea

    <Designer(GetType(AddFormDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FunctionalAreaAddForm")> _
    Public NotInheritable Class FunctionalAreaAddForm
        Inherits AddForm(Of FunctionalAreaAddFormData)

        Public Property FUNCTIONALAREASPECXML() As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As FunctionalAreaAddFormData)
            ' An unbound argument is skipped, so the form data keeps its current
            ' FUNCTIONALAREASPECXML. A bound expression is assigned whatever it yields, including
            ' Nothing.
            If FUNCTIONALAREASPECXML.Expression IsNot Nothing Then
                fd.FUNCTIONALAREASPECXML = FUNCTIONALAREASPECXML.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' contextRecordId is accepted to satisfy the override but is not passed on. LoadData
        ''' receives only the provider, so the loaded data does not vary with any context record.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As FunctionalAreaAddFormData
            Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.FunctionalArea.FunctionalAreaAddForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Functional Area Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds a functional area to the system"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Functional Area"
            End Get
        End Property

        ''' <summary>
        ''' Returns an empty string, and the Load and Save activities for this form return the same
        ''' value.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
    End Class

End Namespace
