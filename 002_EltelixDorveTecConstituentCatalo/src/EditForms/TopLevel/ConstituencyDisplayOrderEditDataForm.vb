' Exposes the constituency display order edit form as a workflow activity. ExecuteDataFormLoad
' fetches the form data from the web service provider without a record identifier.
' AssignValuesToFormData is empty because this activity declares no input arguments, so nothing is
' written onto the form data. The catalog spec strings identify the form and match the separate
' Load and Save activities for the same data type.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.TopLevel
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituencyDisplayOrderEditDataForm")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class ConstituencyDisplayOrderEditDataForm
        Inherits EditForm(Of WebApiClient.EditForms.TopLevel.ConstituencyDisplayOrderEditDataFormData)

        ''' <summary>
        ''' Assigns Values to Form Data
        ''' </summary>
        ''' <param name="context">The passed in CodeActivityContext</param>
        ''' <param name="fd">The instance of Object to add values to</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.TopLevel.ConstituencyDisplayOrderEditDataFormData)
        End Sub

        ''' <summary>
        ''' Executes data form Load to form data
        ''' </summary>
        ''' <param name="context">The passed in CodeActivityContext</param>
        ''' <param name="provider">The passed in DorveTecWebServiceProvider</param>
        ''' <returns>The instance of Type T</returns>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WebApiClient.EditForms.TopLevel.ConstituencyDisplayOrderEditDataFormData
            ' Only the provider reaches LoadData; recordId and context are not used, so the result
            ' does not depend on the record the workflow supplies.
            Dim fd As WebApiClient.EditForms.TopLevel.ConstituencyDisplayOrderEditDataFormData = WebApiClient.EditForms.TopLevel.ConstituencyDisplayOrderEditDataForm.LoadData(provider)
            Return fd
        End Function

#Region " Catalog Spec Info "
        ''' <summary>
        ''' These three values are repeated verbatim in the Load and Save activities for this form,
        ''' so a change here must be copied there.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituency Display Order Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This data form is used to edit the sequence of user-defined and system constituencies."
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
