' Provides an assign-only workflow activity for selection merge add form data. It neither loads
' nor saves and only copies bound workflow arguments onto the SelectionMergeAddDataFormData
' instance it receives. Its five arguments and skip-if-unbound rule match those of
' SelectionMergeAddDataForm, so the two lists should be changed together.
Option Strict On
Option Explicit On

Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SelectionMerge

Namespace AddForms.SelectionMerge
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SelectionMergeAddDataForm (Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class SelectionMergeAddDataFormAssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of SelectionMergeAddDataFormData)

        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property SELECTIONID1 As InArgument(Of Guid?)
        Public Property SELECTIONID2 As InArgument(Of Guid?)
        Public Property MERGETYPECODE As InArgument(Of SelectionMergeAddDataFormData.MERGETYPECODEVALUES)

        ''' <summary>
        ''' Checking Expression before Get means an unbound argument never touches its field. For
        ''' example, with only MERGETYPECODE bound, NAME, DESCRIPTION and both selection IDs keep
        ''' their earlier values.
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

    End Class

End Namespace
