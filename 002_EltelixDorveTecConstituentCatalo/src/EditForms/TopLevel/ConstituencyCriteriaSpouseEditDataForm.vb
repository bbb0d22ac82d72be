' Exposes the spouse constituency criteria edit form as a single workflow activity that both loads
' and fills in form data. ExecuteDataFormLoad asks the web service provider for the form's data
' without any record identifier, so the form is not tied to one record. AssignValuesToFormData
' then copies the SPOUSEISCONSTITUENT argument onto that data only when the argument is bound. The
' separate Load, Assign Values and Save activities for this form use the same data type and the
' same load call, and split these steps apart.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.TopLevel
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituencyCriteriaSpouseEditDataForm")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class ConstituencyCriteriaSpouseEditDataForm
        Inherits EditForm(Of WebApiClient.EditForms.TopLevel.ConstituencyCriteriaSpouseEditDataFormData)

        ''' <summary>
        ''' Assigns Values to Form Data
        ''' </summary>
        ''' <param name="context">The passed in CodeActivityContext</param>
        ''' <param name="fd">The instance of Object to add values to</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.TopLevel.ConstituencyCriteriaSpouseEditDataFormData)

            ' Skipping an unbound argument preserves the current setting on fd. A bound expression
            ' that yields Nothing sets the nullable field to Nothing rather than to False.
            If Not SPOUSEISCONSTITUENT.Expression Is Nothing Then
                fd.SPOUSEISCONSTITUENT = SPOUSEISCONSTITUENT.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Executes data form Load to form data
        ''' </summary>
        ''' <param name="context">The passed in CodeActivityContext</param>
        ''' <param name="provider">The passed in DorveTecWebServiceProvider</param>
        ''' <returns>The instance of Type T</returns>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WebApiClient.EditForms.TopLevel.ConstituencyCriteriaSpouseEditDataFormData
            ' recordId is ignored because LoadData takes only the provider; context is not used
            ' either.
            Dim fd As WebApiClient.EditForms.TopLevel.ConstituencyCriteriaSpouseEditDataFormData = WebApiClient.EditForms.TopLevel.ConstituencyCriteriaSpouseEditDataForm.LoadData(provider)
            Return fd
        End Function

        Public Property SPOUSEISCONSTITUENT As InArgument(Of Nullable(Of Boolean))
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
