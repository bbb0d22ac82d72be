' Assign-only activity for the Social Security Number form. It copies the SSN workflow argument
' into a form data object it is handed, with no load or save. It mirrors the SSN handling in
' ConstituentSocialSecurityNumberEditForm.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent
    <CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentSocialSecurityNumberEditForm (Assign Values)")>
    Public NotInheritable Class ConstituentSocialSecurityNumberEditFormAssignValues
        Inherits FormDataAssignValues(Of ConstituentSocialSecurityNumberEditFormData)

#Region "Activity properties"
        Public Property SSN As System.Activities.InArgument(Of String)

#End Region

        ''' <summary>
        ''' Initializes the data form fields based on parameter values
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentSocialSecurityNumberEditFormData)
            ' With no expression bound, the existing fd.SSN stays. A bound expression that gives
            ' an empty string replaces it with that empty string.
            If Not SSN.Expression Is Nothing Then fd.SSN = Me.SSN.Get(context)
        End Sub
    End Class
End Namespace
