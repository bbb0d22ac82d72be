' Workflow activity for a constituent's demographic edit form, built on the generic EditForm base
' typed to DemographicEditFormData. ExecuteDataFormLoad fetches the record's current values
' through the web API client. AssignValuesToFormData overlays the activity's bound input arguments
' onto a form data instance. The spec properties give fixed catalog metadata.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Demographic


Namespace EditForms.Demographic
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "DemographicEditForm"), _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner)) _
 , Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class DemographicEditForm
    Inherits EditForm(Of DemographicEditFormData)

    ''' <summary>
    ''' Sets each argument as a property of the FormData instance.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As DemographicEditFormData)

        ' A field is copied only when its argument has a bound expression. Unbound arguments leave
        ' that field as it already was in fd, so binding only BIRTHPLACE changes just that field.
        ' A bound expression that evaluates to Nothing still overwrites the field.
        If Not (ETHNICITYCODEID.Expression Is Nothing) Then fd.ETHNICITYCODEID = ETHNICITYCODEID.Get(context)
        If Not (RELIGIONCODEID.Expression Is Nothing) Then fd.RELIGIONCODEID = RELIGIONCODEID.Get(context)
        If Not (TARGETCODEID.Expression Is Nothing) Then fd.TARGETCODEID = TARGETCODEID.Get(context)
        If Not (INCOMECODEID.Expression Is Nothing) Then fd.INCOMECODEID = INCOMECODEID.Get(context)
        If Not (BIRTHPLACE.Expression Is Nothing) Then fd.BIRTHPLACE = BIRTHPLACE.Get(context)
    End Sub

    ''' <summary>
    ''' Calls the client form's shared LoadData with the given provider and recordId, and returns
    ''' its result unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As DemographicEditFormData


        Dim f As DemographicEditFormData = Catalog.WebApiClient.EditForms.Demographic.DemographicEditForm.LoadData(provider, recordId)
        Return f

    End Function


#Region "Spec Properties"
    ''' <summary>
    ''' These fixed strings are the catalog spec name, description and record type reported for this
    ''' form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Demographic Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used to edit constituent demographic information."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Demographic"
        End Get
    End Property
#End Region


#Region " Properties "

    ''' <summary>
    ''' Nullable Guid lets a bound expression supply Nothing, which AssignValuesToFormData then
    ''' writes into the form data.
    ''' </summary>
    Public Property [ETHNICITYCODEID] As InArgument(Of System.Nullable(Of System.Guid))

    Public Property [RELIGIONCODEID] As InArgument(Of System.Nullable(Of System.Guid))

    Public Property [TARGETCODEID] As InArgument(Of System.Nullable(Of System.Guid))

    Public Property [INCOMECODEID] As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Unlike the four code ID arguments above, birthplace is passed as plain text.
    ''' </summary>
    Public Property [BIRTHPLACE] As InArgument(Of String)

#End Region

End Class


End Namespace
