' Standalone activity that writes workflow argument values into a constituent origin form data
' object handed to it, without loading or saving anything. Its two Nullable Guid arguments and
' guarded assignments mirror those in ConstituentOriginEditForm.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentOriginEditForm (Assign Values)")>
    Public NotInheritable Class ConstituentOriginEditFormAssignValues
        Inherits FormDataAssignValues(Of ConstituentOriginEditFormData)

        ''' <summary>
        ''' Initializes the data form fields based on parameter values
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentOriginEditFormData)
            ' Each field is copied only when its argument has an expression bound. For example,
            ' with only REVENUEID bound, INFOSOURCECODEID keeps its existing value.
            If Not INFOSOURCECODEID.Expression Is Nothing Then fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
            If Not REVENUEID.Expression Is Nothing Then fd.REVENUEID = Me.REVENUEID.Get(context)

        End Sub

#Region "Activity properties"
        Public Property INFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

        Public Property REVENUEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

#End Region
    End Class
End Namespace
