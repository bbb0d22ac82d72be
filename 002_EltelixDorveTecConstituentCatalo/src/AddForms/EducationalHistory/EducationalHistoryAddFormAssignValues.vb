Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistory
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.EducationalHistory
''' <summary>
''' Fills a form data object that an earlier Load step produced. Only fields whose arguments are
''' bound in the workflow are set, so every other field keeps its loaded value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "EducationalHistoryAddForm (Assign Values)")>
Public NotInheritable Class EducationalHistoryAddFormAssignValues 
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of EducationalHistoryAddFormData)
    
#Region "Arguments"

    ''' <summary>
    ''' Gets or sets the institution.
    ''' </summary>
    Public Property EDUCATIONALINSTITUTIONID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Gets or sets a value indicating whether primary record.
    ''' </summary>
    Public Property ISPRIMARYRECORD As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Gets or sets the known name.
    ''' </summary>
    Public Property KNOWNNAME As InArgument(Of String)

    ''' <summary>
    ''' Gets or sets the educational history types.
    ''' </summary>
    Public Property EDUCATIONALHISTORYTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Gets or sets the status.
    ''' </summary>
    Public Property EDUCATIONALHISTORYSTATUSCODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Gets or sets the constituency.
    ''' </summary>
    Public Property CONSTITUENCYSTATUSCODE As InArgument(Of EducationalHistoryAddFormData.CONSTITUENCYSTATUSCODEVALUES)

    ''' <summary>
    ''' Gets or sets the degree.
    ''' </summary>
    Public Property EDUCATIONALDEGREECODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Gets or sets the start date.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of FuzzyDate)

    ''' <summary>
    ''' Gets or sets the end date.
    ''' </summary>
    Public Property ENDDATE As InArgument(Of FuzzyDate)

    ''' <summary>
    ''' Gets or sets the GPA.
    ''' </summary>
    Public Property GPA As InArgument(Of Decimal)

    ''' <summary>
    ''' Gets or sets the class of.
    ''' </summary>
    Public Property CLASSOF As InArgument(Of System.Nullable(Of Integer))

    ''' <summary>
    ''' Gets or sets the fraternity.
    ''' </summary>
    Public Property FRATERNITY As InArgument(Of String)

#End Region

    ''' <summary>
    ''' Assigns values to template form data object
    ''' </summary>
    ''' <param name="context">The context.</param>
    ''' <param name="fd">Template data object</param>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As EducationalHistoryAddFormData)
        ' An argument with no expression was left unbound in the designer. Skipping it keeps the
        ' template's value instead of overwriting it with Nothing. A bound argument that evaluates
        ' to Nothing still overwrites the field.
        If EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then
            fd.EDUCATIONALINSTITUTIONID = Me.EDUCATIONALINSTITUTIONID.Get(context)
        End If

        If ISPRIMARYRECORD.Expression IsNot Nothing Then
            fd.ISPRIMARYRECORD = Me.ISPRIMARYRECORD.Get(context)
        End If

        If KNOWNNAME.Expression IsNot Nothing Then
            fd.KNOWNNAME = Me.KNOWNNAME.Get(context)
        End If

        If EDUCATIONALHISTORYTYPECODEID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORYTYPECODEID = Me.EDUCATIONALHISTORYTYPECODEID.Get(context)
        End If

        If EDUCATIONALHISTORYSTATUSCODEID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORYSTATUSCODEID = Me.EDUCATIONALHISTORYSTATUSCODEID.Get(context)
        End If

        ' CONSTITUENCYSTATUSCODE is a non-nullable enum, so when bound it always writes one of its
        ' defined values and cannot clear the field.
        If CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then
            fd.CONSTITUENCYSTATUSCODE = Me.CONSTITUENCYSTATUSCODE.Get(context)
        End If

        If EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then
            fd.EDUCATIONALDEGREECODEID = Me.EDUCATIONALDEGREECODEID.Get(context)
        End If

        If STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = Me.STARTDATE.Get(context)
        End If

        If ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = Me.ENDDATE.Get(context)
        End If

        ' GPA is a plain Decimal, not nullable, so when bound it always writes a number and can
        ' never leave the field empty. Leave it unbound to keep the loaded GPA.
        If GPA.Expression IsNot Nothing Then
            fd.GPA = Me.GPA.Get(context)
        End If

        ' CLASSOF is nullable, so a bound expression that returns Nothing clears the class year
        ' rather than leaving it alone.
        If CLASSOF.Expression IsNot Nothing Then
            fd.CLASSOF = Me.CLASSOF.Get(context)
        End If

        If FRATERNITY.Expression IsNot Nothing Then
            fd.FRATERNITY = Me.FRATERNITY.Get(context)
        End If


    End Sub

End Class
End Namespace
