' Workflow activity that adds relationship job information under a constituent, with eleven
' nullable or string input arguments that a workflow author can bind. ExecuteDataFormLoad gets a
' RelationshipJobInfoAddDataFormData by passing the provider and context record id straight to the
' web API client's LoadData. AssignValuesToFormData copies each bound argument onto such an object
' and skips any argument with no bound expression, so that field keeps whatever it held before.
' The four CatalogSpec properties return fixed descriptive strings.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities

Namespace AddForms.RelationshipJobInformation
''' <summary>
''' The toolbox attribute names the embedded save-and-new icon and the display name, and the
''' Designer attribute ties the activity to AddFormDesigner.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipJobInfoAddDataForm"), Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class RelationshipJobInfoAddDataForm
    Inherits AddForm(Of WebApiClient.AddForms.RelationshipJobInformation.RelationshipJobInfoAddDataFormData)

    ''' <summary>
    ''' Every argument is nullable or a string, so a bound expression can yield Nothing; that
    ''' Nothing is then written onto the form data rather than skipped.
    ''' </summary>
    Public Property RELATIONSHIPID As InArgument(Of Guid?)

    Public Property JOBTITLE As InArgument(Of String)

    Public Property CAREERLEVELCODEID As InArgument(Of Guid?)

    Public Property JOBCATEGORYCODEID As InArgument(Of Guid?)

    Public Property STARTDATE As InArgument(Of Date?)

    Public Property ENDDATE As InArgument(Of Date?)

    Public Property JOBDEPARTMENT As InArgument(Of String)

    Public Property JOBDIVISION As InArgument(Of String)

    Public Property JOBSCHEDULECODEID As InArgument(Of Guid?)

    Public Property JOBRESPONSIBILITY As InArgument(Of String)

    Public Property ISPRIVATERECORD As InArgument(Of Boolean?)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.AddForms.RelationshipJobInformation.RelationshipJobInfoAddDataFormData)
        ' Expression Is Nothing means the argument was left unbound. For example, if only JOBTITLE
        ' is bound to "Manager", only fd.JOBTITLE changes and the other ten fields keep their
        ' existing values.
        If RELATIONSHIPID.Expression IsNot Nothing Then
            fd.RELATIONSHIPID = RELATIONSHIPID.Get(context)
        End If

        If JOBTITLE.Expression IsNot Nothing Then
            fd.JOBTITLE = JOBTITLE.Get(context)
        End If

        If CAREERLEVELCODEID.Expression IsNot Nothing Then
            fd.CAREERLEVELCODEID = CAREERLEVELCODEID.Get(context)
        End If

        If JOBCATEGORYCODEID.Expression IsNot Nothing Then
            fd.JOBCATEGORYCODEID = JOBCATEGORYCODEID.Get(context)
        End If

        If STARTDATE.Expression IsNot Nothing Then
            ' Start and end dates are copied independently, and nothing here compares ENDDATE with
            ' STARTDATE.
            fd.STARTDATE = STARTDATE.Get(context)
        End If

        If ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = ENDDATE.Get(context)
        End If

        If JOBDEPARTMENT.Expression IsNot Nothing Then
            fd.JOBDEPARTMENT = JOBDEPARTMENT.Get(context)
        End If

        If JOBDIVISION.Expression IsNot Nothing Then
            fd.JOBDIVISION = JOBDIVISION.Get(context)
        End If

        If JOBSCHEDULECODEID.Expression IsNot Nothing Then
            fd.JOBSCHEDULECODEID = JOBSCHEDULECODEID.Get(context)
        End If

        If JOBRESPONSIBILITY.Expression IsNot Nothing Then
            fd.JOBRESPONSIBILITY = JOBRESPONSIBILITY.Get(context)
        End If

        If ISPRIVATERECORD.Expression IsNot Nothing Then
            fd.ISPRIVATERECORD = ISPRIVATERECORD.Get(context)
        End If
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.RelationshipJobInformation.RelationshipJobInfoAddDataFormData
        ' The context record id is forwarded as an unchanged string; this class does no parsing or
        ' validation of it.
        Dim data As WebApiClient.AddForms.RelationshipJobInformation.RelationshipJobInfoAddDataFormData = WebApiClient.AddForms.RelationshipJobInformation.RelationshipJobInfoAddDataForm.LoadData(provider, contextRecordId)
        Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Relationship Job Info Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used to add relationship job information."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship Job Information"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

End Namespace
