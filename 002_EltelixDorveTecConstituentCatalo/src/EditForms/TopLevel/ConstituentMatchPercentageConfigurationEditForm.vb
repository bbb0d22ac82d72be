' Exposes the constituent match settings edit form as a workflow activity. It loads the form data
' through the web service provider and then overlays two workflow arguments on it: the overall
' match threshold and the duplicate search flag. The load passes no record identifier. Each
' argument is copied only when a workflow author has bound it, so unbound settings keep the values
' already on the form data. The separate Load, Assign Values and Save activities for the same data
' type split these steps.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.TopLevel
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMatchPercentageConfigurationEditForm")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class ConstituentMatchPercentageConfigurationEditForm
        Inherits EditForm(Of WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditFormData)

        ''' <summary>
        ''' Assigns Values to Form Data
        ''' </summary>
        ''' <param name="context">The passed in CodeActivityContext</param>
        ''' <param name="fd">The instance of Object to add values to</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditFormData)

            ' OVERALLMATCHTHRESHOLD is a plain Decimal argument, so when bound it always writes a
            ' number; for example, an expression evaluating to 85.5 sets fd.OVERALLMATCHTHRESHOLD
            ' to 85.5. Unlike the nullable flag, it can never write Nothing.
            If Not OVERALLMATCHTHRESHOLD.Expression Is Nothing Then
                fd.OVERALLMATCHTHRESHOLD = OVERALLMATCHTHRESHOLD.Get(context)
            End If

            ' The flag is Nullable(Of Boolean), so when it is bound to an expression that yields
            ' Nothing, it sets fd.DUPLICATESEARCHENABLED to Nothing rather than to False.
            If Not DUPLICATESEARCHENABLED.Expression Is Nothing Then
                fd.DUPLICATESEARCHENABLED = DUPLICATESEARCHENABLED.Get(context)
            End If

        End Sub

        ''' <summary>
        ''' Executes data form Load to form data
        ''' </summary>
        ''' <param name="context">The passed in CodeActivityContext</param>
        ''' <param name="provider">The passed in DorveTecWebServiceProvider</param>
        ''' <returns>The instance of Type T</returns>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditFormData
            ' recordId and context are not used; only the provider reaches LoadData.
            Dim fd As WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditFormData = WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditForm.LoadData(provider)
            Return fd
        End Function

        Public Property OVERALLMATCHTHRESHOLD As InArgument(Of Decimal)
        Public Property DUPLICATESEARCHENABLED As InArgument(Of Nullable(Of Boolean))

#Region " Catalog Spec Info "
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
