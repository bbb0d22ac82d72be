' Defines the workflow activity for adding a selection merge, bound to
' SelectionMergeAddDataFormData. It loads starting form data through the web API client for a
' given context record, then lets five workflow arguments overwrite the matching fields, skipping
' any argument with no bound expression. Its catalog spec text names Record Type as the context
' record type, matching the contextRecordId that the load forwards.
Option Strict On
Option Explicit On

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SelectionMerge

Namespace AddForms.SelectionMerge

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SelectionMergeAddDataForm")>
    <Designer(GetType(AddFormDesigner))>
    Public NotInheritable Class SelectionMergeAddDataForm
        Inherits AddForm(Of SelectionMergeAddDataFormData)

        ''' <summary>
        ''' Five arguments, one per assignable field; the ad-hoc query merge form has three more:
        ''' RECORDTYPEID, IDSETREGISTERID and USEINQUERYDESIGNER.
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property SELECTIONID1 As InArgument(Of Guid?)
        Public Property SELECTIONID2 As InArgument(Of Guid?)
        Public Property MERGETYPECODE As InArgument(Of SelectionMergeAddDataFormData.MERGETYPECODEVALUES)

        ''' <summary>
        ''' An unbound argument leaves its field as loaded, while a bound one overwrites it, even
        ''' with Nothing. For instance, binding only SELECTIONID1 and SELECTIONID2 keeps the loaded
        ''' NAME, DESCRIPTION and MERGETYPECODE.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As SelectionMergeAddDataFormData)
            Dim argExpression As Activity = NAME.Expression
            If argExpression IsNot Nothing Then fd.NAME = NAME.Get(context)
            argExpression = DESCRIPTION.Expression
            If argExpression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
            argExpression = SELECTIONID1.Expression
            If argExpression IsNot Nothing Then fd.SELECTIONID1 = SELECTIONID1.Get(context)
            argExpression = SELECTIONID2.Expression
            If argExpression IsNot Nothing Then fd.SELECTIONID2 = SELECTIONID2.Get(context)
            argExpression = MERGETYPECODE.Expression
            If argExpression IsNot Nothing Then fd.MERGETYPECODE = MERGETYPECODE.Get(context)
        End Sub

        ''' <summary>
        ''' Unlike the ad-hoc form's load, this one forwards contextRecordId to LoadData along with
        ''' the provider, so the load is tied to a context record.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As SelectionMergeAddDataFormData
            Dim data As SelectionMergeAddDataFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SelectionMerge.SelectionMergeAddDataForm.LoadData(provider, contextRecordId)
            Return data
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Selection Merge Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Adds a new Selection Merge"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Selection Merge"
            End Get
        End Property

        ''' <summary>
        ''' Declares Record Type as the context record, consistent with passing contextRecordId to
        ''' LoadData.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Record Type"
            End Get
        End Property

    End Class
End Namespace
