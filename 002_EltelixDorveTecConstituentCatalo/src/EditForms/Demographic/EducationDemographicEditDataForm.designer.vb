Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Demographic

Namespace EditForms.Demographic

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationDemographicEditDataForm"), _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
Public NotInheritable Class EducationDemographicEditDataForm
    Inherits EditForm(Of EducationDemographicEditDataFormData)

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
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As EducationDemographicEditDataFormData)
        If Not (RELIGIONCODEID.Expression Is Nothing) Then fd.RELIGIONCODEID = RELIGIONCODEID.Get(context)
        If Not (DENOMINATIONCODEID.Expression Is Nothing) Then fd.DENOMINATIONCODEID = DENOMINATIONCODEID.Get(context)
        If Not (CHURCHAFFILIATIONCODEID.Expression Is Nothing) Then fd.CHURCHAFFILIATIONCODEID = CHURCHAFFILIATIONCODEID.Get(context)
        If Not (ISHISPANICLATINO.Expression Is Nothing) Then fd.ISHISPANICLATINO = ISHISPANICLATINO.Get(context)
        If Not (BIRTHPLACE.Expression Is Nothing) Then fd.BIRTHPLACE = BIRTHPLACE.Get(context)
    End Sub


    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EducationDemographicEditDataFormData
        Dim f As EducationDemographicEditDataFormData = Catalog.WebApiClient.EditForms.Demographic.EducationDemographicEditDataForm.LoadData(provider, recordId)
        Return f
    End Function

#Region "Spec Properties"
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Education Demographic Edit Data Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used to edit individual demographic information. "
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Demographic"
        End Get
    End Property
#End Region

End Class

End Namespace
