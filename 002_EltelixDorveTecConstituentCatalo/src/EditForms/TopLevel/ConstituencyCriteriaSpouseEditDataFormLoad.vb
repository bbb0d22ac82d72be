' Provides only the load step for the spouse constituency criteria form: it returns the form data
' fetched through the web service provider and has no assign step or arguments of its own. Its
' catalog spec strings match the combined form and the Save activity. Its load call is the same
' LoadData(provider) used by the combined form, so both produce the same data type.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.TopLevel
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituencyCriteriaSpouseEditDataForm (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class ConstituencyCriteriaSpouseEditDataFormLoad
        Inherits EditFormLoad(Of WebApiClient.EditForms.TopLevel.ConstituencyCriteriaSpouseEditDataFormData)

        ''' <summary>
        ''' Executes data form Load to form data
        ''' </summary>
        ''' <param name="context">The passed in CodeActivityContext</param>
        ''' <param name="provider">The passed in DorveTecWebServiceProvider</param>
        ''' <returns>The instance of Type T</returns>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WebApiClient.EditForms.TopLevel.ConstituencyCriteriaSpouseEditDataFormData
            ' The recordId and context parameters are not used; the returned object is whatever
            ' LoadData produces for this provider.
            Dim fd As WebApiClient.EditForms.TopLevel.ConstituencyCriteriaSpouseEditDataFormData = WebApiClient.EditForms.TopLevel.ConstituencyCriteriaSpouseEditDataForm.LoadData(provider)
            Return fd
        End Function

#Region " Catalog Spec Info "
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituency Criteria Spouse Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Allows users to edit the constituency criteria for spouses."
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
