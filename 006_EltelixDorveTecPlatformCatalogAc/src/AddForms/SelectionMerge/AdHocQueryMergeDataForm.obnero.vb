' Defines two workflow activities for the ad-hoc query merge add form, both typed on
' AdHocQueryMergeDataFormData. The assign-values activity only copies bound workflow arguments
' onto form data it is handed. The add-form activity first loads a starting form-data instance
' through the web API client, then copies the same eight arguments onto it. Both apply one rule:
' an argument with no bound expression leaves the matching form field untouched. The add-form
' activity's catalog spec properties return fixed text, with an empty context record type, because
' its load takes no context record.
Option Strict On
Option Explicit On

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SelectionMerge

Namespace AddForms.SelectionMerge
    ''' <summary>
    ''' Assign-only activity: it loads and saves nothing and only changes the fd instance passed to
    ''' its override.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AdHocQueryMergeDataForm (Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class AdHocQueryMergeDataFormAssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of AdHocQueryMergeDataFormData)

        ''' <summary>
        ''' Each argument mirrors the form-data field of the same name. The Guid? and Boolean? types
        ''' let a bound expression pass Nothing through to the field.
        ''' </summary>
        Public Property RECORDTYPEID As InArgument(Of Guid?)
        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property SELECTIONID1 As InArgument(Of Guid?)
        Public Property SELECTIONID2 As InArgument(Of Guid?)
        Public Property MERGETYPECODE As InArgument(Of AdHocQueryMergeDataFormData.MERGETYPECODEVALUES)
        Public Property IDSETREGISTERID As InArgument(Of Guid?)
        Public Property USEINQUERYDESIGNER As InArgument(Of Boolean?)

        ''' <summary>
        ''' Each block tests Expression before calling Get. An argument left unbound is skipped, so
        ''' its field keeps its prior value, while a bound expression that evaluates to Nothing does
        ''' overwrite it. For example, binding only NAME to "Q3 merge" changes NAME and leaves the
        ''' other seven fields as they were. The eight checks are independent, so their order has no
        ''' effect.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As AdHocQueryMergeDataFormData)
            Dim argExpression As Activity = RECORDTYPEID.Expression
            If argExpression IsNot Nothing Then fd.RECORDTYPEID = RECORDTYPEID.Get(context)
            argExpression = NAME.Expression
            If argExpression IsNot Nothing Then fd.NAME = NAME.Get(context)
            argExpression = DESCRIPTION.Expression
            If argExpression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
            argExpression = SELECTIONID1.Expression
            If argExpression IsNot Nothing Then fd.SELECTIONID1 = SELECTIONID1.Get(context)
            argExpression = SELECTIONID2.Expression
            If argExpression IsNot Nothing Then fd.SELECTIONID2 = SELECTIONID2.Get(context)
            argExpression = MERGETYPECODE.Expression
            If argExpression IsNot Nothing Then fd.MERGETYPECODE = MERGETYPECODE.Get(context)
            argExpression = IDSETREGISTERID.Expression
            If argExpression IsNot Nothing Then fd.IDSETREGISTERID = IDSETREGISTERID.Get(context)
            argExpression = USEINQUERYDESIGNER.Expression
            If argExpression IsNot Nothing Then fd.USEINQUERYDESIGNER = USEINQUERYDESIGNER.Get(context)
        End Sub

    End Class

    ''' <summary>
    ''' Full add-form activity: it has the same eight arguments and assignment rule as the
    ''' assign-values class above, plus loading and catalog text. A change to one argument list
    ''' should be mirrored in the other.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AdHocQueryMergeDataForm")>
    <Designer(GetType(AddFormDesigner))>
    Public NotInheritable Class AdHocQueryMergeDataForm
        Inherits AddForm(Of AdHocQueryMergeDataFormData)

        Public Property RECORDTYPEID As InArgument(Of Guid?)
        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property SELECTIONID1 As InArgument(Of Guid?)
        Public Property SELECTIONID2 As InArgument(Of Guid?)
        Public Property MERGETYPECODE As InArgument(Of AdHocQueryMergeDataFormData.MERGETYPECODEVALUES)
        Public Property IDSETREGISTERID As InArgument(Of Guid?)
        Public Property USEINQUERYDESIGNER As InArgument(Of Boolean?)

        ''' <summary>
        ''' Identical to the assign-values version: only arguments with a bound expression overwrite
        ''' fields on fd.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As AdHocQueryMergeDataFormData)
            Dim argExpression As Activity = RECORDTYPEID.Expression
            If argExpression IsNot Nothing Then fd.RECORDTYPEID = RECORDTYPEID.Get(context)
            argExpression = NAME.Expression
            If argExpression IsNot Nothing Then fd.NAME = NAME.Get(context)
            argExpression = DESCRIPTION.Expression
            If argExpression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
            argExpression = SELECTIONID1.Expression
            If argExpression IsNot Nothing Then fd.SELECTIONID1 = SELECTIONID1.Get(context)
            argExpression = SELECTIONID2.Expression
            If argExpression IsNot Nothing Then fd.SELECTIONID2 = SELECTIONID2.Get(context)
            argExpression = MERGETYPECODE.Expression
            If argExpression IsNot Nothing Then fd.MERGETYPECODE = MERGETYPECODE.Get(context)
            argExpression = IDSETREGISTERID.Expression
            If argExpression IsNot Nothing Then fd.IDSETREGISTERID = IDSETREGISTERID.Get(context)
            argExpression = USEINQUERYDESIGNER.Expression
            If argExpression IsNot Nothing Then fd.USEINQUERYDESIGNER = USEINQUERYDESIGNER.Get(context)
        End Sub

        ''' <summary>
        ''' contextRecordId is not passed on. LoadData receives only the provider, which fits the
        ''' empty CatalogSpecContextRecordType below.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As AdHocQueryMergeDataFormData
            Dim data As AdHocQueryMergeDataFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SelectionMerge.AdHocQueryMergeDataForm.LoadData(provider)
            Return data
        End Function

        ''' <summary>
        ''' The four CatalogSpec properties return constant text naming the form spec, its
        ''' description, record type and context record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Ad-Hoc Query Merge Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Create or update a selection merge for query merge."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Selection Merge"
            End Get
        End Property

        ''' <summary>
        ''' An empty string rather than a record type name, matching a load that takes no context
        ''' record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class
End Namespace
