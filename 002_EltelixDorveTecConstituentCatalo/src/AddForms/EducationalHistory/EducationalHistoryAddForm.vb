Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistory
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.EducationalHistory
''' <summary>
''' Loads the educational history add form for one constituent and applies the bound argument values
''' in a single activity. Its arguments and assignment rules duplicate those in
''' EducationalHistoryAddFormAssignValues, so a field added to or changed in one should be changed
''' in the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationalHistoryAddForm")>
Public NotInheritable Class EducationalHistoryAddForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of EducationalHistoryAddFormData)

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
        ' An unbound argument has no expression and is skipped, which keeps whatever the loaded
        ' form supplied. A bound argument that evaluates to Nothing still overwrites the field
        ' with Nothing.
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

        ' CONSTITUENCYSTATUSCODE is a non-nullable enum, so when bound it always writes a defined
        ' value and cannot clear the field.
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

        ' GPA is a plain Decimal, so when bound it always writes a number and never an empty
        ' value. Leave it unbound to keep the loaded GPA.
        If GPA.Expression IsNot Nothing Then
            fd.GPA = Me.GPA.Get(context)
        End If

        ' CLASSOF is nullable, so a bound expression returning Nothing clears the class year.
        If CLASSOF.Expression IsNot Nothing Then
            fd.CLASSOF = Me.CLASSOF.Get(context)
        End If

        If FRATERNITY.Expression IsNot Nothing Then
            fd.FRATERNITY = Me.FRATERNITY.Get(context)
        End If


    End Sub

    ''' <summary>
    ''' Executes immediately before the data form is loaded
    ''' </summary>
    ''' <param name="context">The context.</param>
    ''' <param name="provider">The DorveTec web client service provider. The provider is automatically disposed after the activity runs; therefore, you should not pass it to new asynchronous tasks.</param>
    ''' <param name="contextRecordId">The context record ID.</param>
    Protected Overrides function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As EducationalHistoryAddFormData
        ' contextRecordId must be the constituent's record ID, because the context record type
        ' below is Constituent. The returned object is the template whose fields the bound
        ' arguments then overwrite.
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistory.EducationalHistoryAddForm.LoadData(provider, contextRecordId)
    End Function

#Region "Catalog Overrides"
    ''' <summary>
    ''' These strings identify the form spec to the catalog. The Load and Save activities for the
    ''' same form use matching values.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Educational History Add Form"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription As String 
        Get
            Return "This dataform template is used to add educational history for a constituent."
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Educational History"
        End Get
    End Property
    
    ''' <summary>
    ''' The context here is Constituent, unlike the attribute forms, whose context is an existing
    ''' educational history record.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

#End Region


End Class
End Namespace
