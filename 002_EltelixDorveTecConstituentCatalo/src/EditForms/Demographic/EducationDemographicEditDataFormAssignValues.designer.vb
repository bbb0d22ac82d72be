Imports System.Activities

Namespace EditForms.Demographic

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "EducationDemographicEditDataForm (Assign Values)")> _
Public NotInheritable Class EducationDemographicEditDataFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Catalog.WebApiClient.EditForms.Demographic.EducationDemographicEditDataFormData)

#Region " Properties "
    Public Property [RELIGIONCODEID] As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [DENOMINATIONCODEID] As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [CHURCHAFFILIATIONCODEID] As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [ISHISPANICLATINO] As InArgument(Of System.Nullable(Of Boolean))
    Public Property [BIRTHPLACE] As InArgument(Of String)
#End Region

    ''' <summary>
    ''' Sets each argument as a property of the FormData instance.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Catalog.WebApiClient.EditForms.Demographic.EducationDemographicEditDataFormData)

        If Not (RELIGIONCODEID.Expression Is Nothing) Then fd.RELIGIONCODEID = RELIGIONCODEID.Get(context)
        If Not (DENOMINATIONCODEID.Expression Is Nothing) Then fd.DENOMINATIONCODEID = DENOMINATIONCODEID.Get(context)
        If Not (CHURCHAFFILIATIONCODEID.Expression Is Nothing) Then fd.CHURCHAFFILIATIONCODEID = CHURCHAFFILIATIONCODEID.Get(context)
        If Not (ISHISPANICLATINO.Expression Is Nothing) Then fd.ISHISPANICLATINO = ISHISPANICLATINO.Get(context)
        If Not (BIRTHPLACE.Expression Is Nothing) Then fd.BIRTHPLACE = BIRTHPLACE.Get(context)
    End Sub

End Class

End Namespace
