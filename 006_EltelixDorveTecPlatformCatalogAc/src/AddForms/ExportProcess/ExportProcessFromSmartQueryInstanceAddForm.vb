' Builds the add-form data for an export process whose context record is a smart query instance.
' ExecuteDataFormLoad asks the web API client for the starting data, keyed by the context record
' ID. AssignValuesToFormData copies NAME, DESCRIPTION and SITEID into the data, but only for
' arguments bound to an expression. The base AddForm controls when the two methods run. The
' catalog spec properties return fixed strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess

Namespace AddForms.ExportProcess

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ExportProcessFromSmartQueryInstanceAddForm"), Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class ExportProcessFromSmartQueryInstanceAddForm
        Inherits AddForm(Of ExportProcessFromSmartQueryInstanceAddFormData)

        Public Property NAME() As InArgument(Of String)
        Public Property DESCRIPTION() As InArgument(Of String)
        ''' <summary>
        ''' A bound SITEID expression that yields Nothing still overwrites the field, setting it to
        ''' Nothing.
        ''' </summary>
        Public Property SITEID() As InArgument(Of System.Nullable(Of System.Guid))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ExportProcessFromSmartQueryInstanceAddFormData)
            ' An unbound argument has no Expression and is skipped, so the form data keeps its
            ' current value for that field.
            If NAME.Expression IsNot Nothing Then
                fd.NAME = NAME.Get(context)
            End If
            If DESCRIPTION.Expression IsNot Nothing Then
                fd.DESCRIPTION = DESCRIPTION.Get(context)
            End If
            If SITEID.Expression IsNot Nothing Then
                fd.SITEID = SITEID.Get(context)
            End If
        End Sub
        ''' <summary>
        ''' contextRecordId, a smart query instance per CatalogSpecContextRecordType, is forwarded
        ''' unchanged to the client's LoadData. The activity context is not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ExportProcessFromSmartQueryInstanceAddFormData
            Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessFromSmartQueryInstanceAddForm.LoadData(provider, contextRecordId)
        End Function
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Export Process From Smart Query Instance Add Form"
            End Get
        End Property

        ''' <summary>
        ''' The description is returned exactly as written, trailing space included. The Load and
        ''' Save activities for this form return the same text.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds an export process. "
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Export Process"
            End Get
        End Property

        ''' <summary>
        ''' This context record type matches the one in
        ''' ExportProcessFromSmartQueryInstanceAddFormLoad and
        ''' ExportProcessFromSmartQueryInstanceAddFormSave.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Smart Query Instance"
            End Get
        End Property
    End Class
End Namespace
