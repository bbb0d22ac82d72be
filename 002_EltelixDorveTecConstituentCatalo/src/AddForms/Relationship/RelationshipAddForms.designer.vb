Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Relationship
    ''' <summary>
    '''This form is used to add an individual to individual relationship record.
    ''' </summary>
    <Designer(GetType(AddFormDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(
    GetType(ActivityToolboxInfoAttribute),
    "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
    "RelationshipIndividualToIndividualAddForm"
    )>
    Partial Public NotInheritable Class RelationshipIndividualToIndividualAddForm
        Inherits AddForm(Of RelationshipIndividualToIndividualAddFormData)


        Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Guid?)
        Public Property RECIPROCALTYPECODEID As InArgument(Of System.Guid?)
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Guid?)
        Public Property ISSPOUSE As InArgument(Of Boolean?)
        Public Property STARTDATE As InArgument(Of System.DateTime?)
        Public Property ENDDATE As InArgument(Of System.DateTime?)
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Guid?)
        Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Guid?)
        Public Property COPYCONTACTINFO As InArgument(Of Boolean?)
        Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Boolean?)
        Public Property MEMBERSOFSAMEHOUSEHOLD As InArgument(Of Boolean?)
        Public Property COMMENTS As InArgument(Of String)
        Public Property MARRIAGERELATIONSHIPID As InArgument(Of System.Guid?)


        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As RelationshipIndividualToIndividualAddFormData)
            If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
            If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
            If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
            If ISSPOUSE.Expression IsNot Nothing Then fd.ISSPOUSE = ISSPOUSE.Get(context)
            If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
            If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
            If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
            If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            If COPYCONTACTINFO.Expression IsNot Nothing Then fd.COPYCONTACTINFO = COPYCONTACTINFO.Get(context)
            If SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
            If MEMBERSOFSAMEHOUSEHOLD.Expression IsNot Nothing Then fd.MEMBERSOFSAMEHOUSEHOLD = MEMBERSOFSAMEHOUSEHOLD.Get(context)
            If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
            If MARRIAGERELATIONSHIPID.Expression IsNot Nothing Then fd.MARRIAGERELATIONSHIPID = MARRIAGERELATIONSHIPID.Get(context)
        End Sub


        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Individual to Individual Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used to add an individual to individual relationship record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

    ''' <summary>
    '''This form is used to add an individual to individual relationship record.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(
        GetType(ActivityToolboxInfoAttribute),
        "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
        "RelationshipIndividualToIndividualAddForm2 (Save)"
        )>
    <Designer(GetType(AddFormSaveDesigner))>
    Public NotInheritable Class RelationshipIndividualToIndividualAddForm2Save
        Inherits AddFormSave(Of RelationshipIndividualToIndividualAddForm2Data)


        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Individual to Individual Add Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used to add an individual to individual relationship record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

    ''' <summary>
    '''This form is used to add an individual to individual relationship record.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfoAttribute(
        GetType(ActivityToolboxInfoAttribute),
        "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png",
        "RelationshipIndividualToIndividualAddForm2 (Load)"
        )>
    <Designer(GetType(AddFormLoadDesigner))>
    Public NotInheritable Class RelationshipIndividualToIndividualAddForm2Load
        Inherits AddFormLoad(Of RelationshipIndividualToIndividualAddForm2Data)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Individual to Individual Add Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used to add an individual to individual relationship record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

End Namespace
