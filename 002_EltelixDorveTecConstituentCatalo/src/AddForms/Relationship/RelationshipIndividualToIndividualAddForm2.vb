' Workflow activity for an individual-to-individual relationship add form, with each form field
' exposed as an input argument that a workflow author can bind. ExecuteDataFormLoad obtains a
' RelationshipIndividualToIndividualAddForm2Data instance through the web API client's shared
' LoadData. AssignValuesToFormData writes the values of bound arguments onto a form data instance
' and leaves every other field as it was. Both overrides are protected, so they run through the
' inherited AddForm logic rather than being called directly, while the four CatalogSpec properties
' return fixed strings naming the spec.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

    ''' <summary>
    ''' The class is sealed, and the attributes attach AddFormDesigner for the workflow designer
    ''' plus a toolbox icon and label. The generic argument ties the activity to
    ''' RelationshipIndividualToIndividualAddForm2Data.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(AddFormDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "RelationshipIndividualToIndividualAddForm2")> _
    Public NotInheritable Class RelationshipIndividualToIndividualAddForm2
        Inherits AddForm(Of RelationshipIndividualToIndividualAddForm2Data)

        ''' <summary>
        ''' Each property below pairs with the identically named field of the form data, and
        ''' nullable types let a bound expression supply Nothing as well as a value.
        ''' </summary>
        Public Property RECIPROCALCONSTITUENTID As InArgument(Of Nullable(Of Guid))

        Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property [ISSPOUSE] As InArgument(Of Nullable(Of Boolean))

        Public Property STARTDATE As InArgument(Of Nullable(Of DateTime))

        Public Property [ENDDATE] As InArgument(Of Nullable(Of DateTime))

        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' Unlike the neighbouring arguments, this one is a plain Decimal, so a bound expression
        ''' cannot yield Nothing; an unbound one still leaves the form data field as it was.
        ''' </summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of System.Decimal)

        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))

        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of System.Decimal)

        Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property [COPYCONTACTINFO] As InArgument(Of Nullable(Of Boolean))

        Public Property [SKIP_ADDING_SECURITYGROUPS] As InArgument(Of Nullable(Of Boolean))

        Public Property [KEYNAME] As InArgument(Of String)

        Public Property [FIRSTNAME] As InArgument(Of String)

        Public Property [SKIP_ADDING_SITES] As InArgument(Of Nullable(Of Boolean))

        Public Property [MEMBERSOFSAMEHOUSEHOLD] As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' Each line applies the same test: an argument whose Expression is Nothing has no
        ''' expression set, so it is skipped and fd keeps its prior value. For example, binding only
        ''' STARTDATE and ENDDATE changes just those two fields of fd. The assignments do not depend
        ''' on one another, so their order does not matter.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As RelationshipIndividualToIndividualAddForm2Data)
            If Not (Me.RECIPROCALCONSTITUENTID.Expression Is Nothing) Then fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
            If Not (Me.RECIPROCALTYPECODEID.Expression Is Nothing) Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
            If Not (Me.RELATIONSHIPTYPECODEID.Expression Is Nothing) Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
            If Not (Me.ISSPOUSE.Expression Is Nothing) Then fd.ISSPOUSE = Me.ISSPOUSE.Get(context)
            If Not (Me.STARTDATE.Expression Is Nothing) Then fd.STARTDATE = Me.STARTDATE.Get(context)
            If Not (Me.ENDDATE.Expression Is Nothing) Then fd.ENDDATE = Me.ENDDATE.Get(context)
            If Not (Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If Not (Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            If Not (Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If Not (Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            If Not (Me.PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing) Then fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
            If Not (Me.RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing) Then fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            If Not (Me.COPYCONTACTINFO.Expression Is Nothing) Then fd.COPYCONTACTINFO = Me.COPYCONTACTINFO.Get(context)
            If Not (Me.SKIP_ADDING_SECURITYGROUPS.Expression Is Nothing) Then fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
            ' String arguments follow the same rule, so a bound expression that evaluates to
            ' Nothing is written through to fd while an unbound one is skipped.
            If Not (Me.KEYNAME.Expression Is Nothing) Then fd.KEYNAME = Me.KEYNAME.Get(context)
            If Not (Me.FIRSTNAME.Expression Is Nothing) Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            If Not (Me.SKIP_ADDING_SITES.Expression Is Nothing) Then fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
            If Not (Me.MEMBERSOFSAMEHOUSEHOLD.Expression Is Nothing) Then fd.MEMBERSOFSAMEHOUSEHOLD = Me.MEMBERSOFSAMEHOUSEHOLD.Get(context)
        End Sub

        ''' <summary>
        ''' Passes the web service provider and context record ID unchanged to the shared LoadData
        ''' of the client form class with the same simple name. The Global qualifier is needed
        ''' because, inside this class, that simple name would resolve to this activity itself
        ''' rather than to the client class.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As System.String) As RelationshipIndividualToIndividualAddForm2Data
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToIndividualAddForm2.LoadData(provider, contextRecordId)
        End Function

        ''' <summary>
        ''' The catalog strings are constants, and nothing here checks them against the spec that
        ''' the client class loads, so keep them consistent by hand.
        ''' </summary>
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

        ''' <summary>
        ''' Constituent is the context record type, while Relationship above is the type of record
        ''' the form adds.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

End Namespace
