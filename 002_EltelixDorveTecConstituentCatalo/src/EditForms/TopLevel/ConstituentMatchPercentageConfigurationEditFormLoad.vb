' Provides only the load step for the constituent match settings form and returns the form data
' obtained from the web service provider. It declares no input arguments and has no assign step.
' The combined form activity uses the same LoadData(provider) call and the same catalog strings,
' so both give a workflow the same data type.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.TopLevel
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentMatchPercentageConfigurationEditForm (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class ConstituentMatchPercentageConfigurationEditFormLoad
        Inherits EditFormLoad(Of WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditFormData)

        ''' <summary>
        ''' Executes data form Load to form data
        ''' </summary>
        ''' <param name="context">The passed in CodeActivityContext</param>
        ''' <param name="provider">The passed in DorveTecWebServiceProvider</param>
        ''' <returns>The instance of Type T</returns>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditFormData
            ' The load takes only the provider; recordId and context are not used.
            Dim fd As WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditFormData = WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditForm.LoadData(provider)
            Return fd
        End Function

#Region " Catalog Spec Info "
        ''' <summary>
        ''' These strings match the combined form and the Save activity for this form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Match Percentage Configuration Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit settings for matching duplicate records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ""
            End Get
        End Property

#End Region

    End Class
End Namespace
