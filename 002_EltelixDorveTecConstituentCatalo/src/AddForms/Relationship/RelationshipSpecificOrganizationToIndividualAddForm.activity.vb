Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Relationship
''' <summary>
''' This activity runs once when the add form context operation executes. It assigns values to the form data object.
''' </summary>
''' <remarks>Use this activity to assign values to the form data object.</remarks>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipSpecificOrganizationToIndividualAddForm (Assign Values)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipSpecificOrganizationToIndividualAddFormAssignValues
    Inherits FormDataAssignValues(Of RelationshipSpecificOrganizationToIndividualAddFormData)

    ''' <summary>
    ''' Gets or sets the type code ID of the reciprocal relationship from the individual to the organization.
    ''' </summary>
    ''' <value>The reciprocal type code Id.</value>
    Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Gets or sets the type code ID of the relationship from the organization to the individual.
    ''' </summary>
    ''' <value>The relationship type code Id.</value>
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Set to true if the relationship is a contact.
    ''' </summary>
    ''' <value>The is contact indicator.</value>
    Public Property ISCONTACT As InArgument(Of System.Nullable(Of System.Boolean))

    ''' <summary>
    ''' Set to true if the contact is a primary contact.
    ''' </summary>
    ''' <value>The is primary contact indicator.</value>
    Public Property ISPRIMARYCONTACT As InArgument(Of System.Nullable(Of System.Boolean))

    ''' <summary>
    ''' Gets or sets the contact type code ID of the relationship.
    ''' </summary>
    ''' <value>The contact type code Id.</value>
    Public Property CONTACTTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Gets or sets the date when the relationship became effective.
    ''' </summary>
    ''' <value>The start date.</value>
    Public Property STARTDATE As InArgument(Of System.Nullable(Of System.DateTime))

    ''' <summary>
    ''' Gets or sets the date when the relationship ended.
    ''' </summary>
    ''' <value>The end date.</value>
    Public Property ENDDATE As InArgument(Of System.Nullable(Of System.DateTime))

    ''' <summary>
    ''' Gets or sets the position title at the organization.
    ''' </summary>
    ''' <value>The position.</value>
    Public Property POSITION As InArgument(Of String)

    ''' <summary>
    ''' Set to true if the relationship is to the primary business of the individual.
    ''' </summary>
    ''' <value>The is primary business indicator.</value>
    Public Property ISPRIMARYBUSINESS As InArgument(Of System.Nullable(Of System.Boolean))

    ''' <summary>
    ''' Set to true if the relationship is a matching gift relationship for the individual.
    ''' </summary>
    ''' <value>The is matching gift relationship indicator.</value>
    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of System.Nullable(Of System.Boolean))

    ''' <summary>
    ''' Set to true if a primary soft credit relationship between the individual and organization already exists.
    ''' </summary>
    ''' <value>The primary soft credit relationship exists indicator.</value>
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))

    ''' <summary>
    ''' Gets or sets the proportional amount that an amount donated to the organization should be soft credited to the individual. Used when the type is Primary recognition.
    ''' </summary>
    ''' <value>The primary soft credit match factor.</value>
    Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

    ''' <summary>
    ''' Set to true if the reciprocal relationship is a soft credit relationship.
    ''' </summary>
    ''' <value>The reciprocal soft credit relationship exists indicator.</value>
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))

    ''' <summary>
    ''' Gets or sets the proportional amount that an amount donated to the individual should be soft credited to the organization. Used when the type is reciprocal recognition.
    ''' </summary>
    ''' <value>The reciprocal soft credit match factor.</value>
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

    ''' <summary>
    ''' Gets or sets the type code ID of the primary recognition type code in the relationship. See the RoleRecognitionType code table.
    ''' </summary>
    ''' <value>The primary recognition Type code Id.</value>
    Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Gets or sets the type code ID of the reciprocal recognition type code in the relationship. See the RoleRecognitionType code table.
    ''' </summary>
    ''' <value>The reciprocal recognition Type code Id.</value>
    Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' This method assigns values to the form data object.
    ''' </summary>
    ''' <param name="context">The activity context.</param>
    ''' <param name="fd">The form data object.</param>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipSpecificOrganizationToIndividualAddFormData)

        ' Each argument is copied only when the designer bound an expression to it. Unbound
        ' arguments leave the field as it was, so defaults already in the form data survive. An
        ' argument bound to an expression that yields Nothing still overwrites the field with
        ' Nothing, so binding is not the same as leaving it unset.
        If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
            fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
        End If

        ' The relationship type and the reciprocal type are copied separately. Neither is derived
        ' from the other here, so a workflow that sets only one leaves the other at its existing
        ' value.
        If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
            fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
        End If

        ' Each contact flag is copied on its own. Nothing here ties ISPRIMARYCONTACT or
        ' CONTACTTYPECODEID to ISCONTACT, so any combination the workflow supplies reaches the
        ' form data unchanged.
        If ISCONTACT.Expression IsNot Nothing Then
            fd.ISCONTACT = ISCONTACT.Get(context)
        End If

        If ISPRIMARYCONTACT.Expression IsNot Nothing Then
            fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
        End If

        If CONTACTTYPECODEID.Expression IsNot Nothing Then
            fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
        End If

        ' The start and end dates are copied as given. This activity does not compare them or fill
        ' one from the other.
        If STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = STARTDATE.Get(context)
        End If

        If ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = ENDDATE.Get(context)
        End If

        ' POSITION is a plain String rather than a Nullable, so the same guard applies. A bound
        ' expression that yields Nothing or an empty string replaces any loaded position.
        If POSITION.Expression IsNot Nothing Then
            fd.POSITION = POSITION.Get(context)
        End If

        If ISPRIMARYBUSINESS.Expression IsNot Nothing Then
            fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
        End If

        If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then
            fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
        End If

        ' The soft credit "exists" flags and their match factors are copied independently. Setting
        ' a factor does not set the matching flag, and clearing a flag does not clear its factor.
        If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If

        ' The match factor arguments are Decimal rather than Nullable. A bound factor therefore
        ' always writes a number, never Nothing, and the guard is the only way to keep the loaded
        ' value.
        If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        End If

        If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If

        If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        End If

        ' The recognition type code IDs are copied without looking at the soft credit flags or
        ' factors above.
        If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
        End If

        If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        End If

    End Sub


End Class

''' <summary>
''' This activity creates a new form data object and populates it with information from the database. It runs once when the add form context operation executes and assigns values to the form data object.
''' </summary>
''' <remarks>Use this activity to assign values to the form data object.</remarks>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipSpecificOrganizationToIndividualAddForm")> _
<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipSpecificOrganizationToIndividualAddForm
    Inherits AddForm(Of RelationshipSpecificOrganizationToIndividualAddFormData)


    ''' <summary>
    ''' Gets or sets the type code ID of the reciprocal relationship from the individual to the organization.
    ''' </summary>
    ''' <value>The reciprocal type code Id.</value>
    Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Gets or sets the type code ID of the relationship from the organization to the individual.
    ''' </summary>
    ''' <value>The relationship type code Id.</value>
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Set to true if the relationship is a contact.
    ''' </summary>
    ''' <value>The is contact indicator.</value>
    Public Property ISCONTACT As InArgument(Of System.Nullable(Of System.Boolean))

    ''' <summary>
    ''' Set to true if the contact is a primary contact.
    ''' </summary>
    ''' <value>The is primary contact indicator.</value>
    Public Property ISPRIMARYCONTACT As InArgument(Of System.Nullable(Of System.Boolean))

    ''' <summary>
    ''' Gets or sets the contact type code ID of the relationship.
    ''' </summary>
    ''' <value>The contact type code Id.</value>
    Public Property CONTACTTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Gets or sets the date when the relationship became effective.
    ''' </summary>
    ''' <value>The start date.</value>
    Public Property STARTDATE As InArgument(Of System.Nullable(Of System.DateTime))

    ''' <summary>
    ''' Gets or sets the date when the relationship ended.
    ''' </summary>
    ''' <value>The end date.</value>
    Public Property ENDDATE As InArgument(Of System.Nullable(Of System.DateTime))

    ''' <summary>
    ''' Gets or sets the position title at the organization.
    ''' </summary>
    ''' <value>The position.</value>
    Public Property POSITION As InArgument(Of String)

    ''' <summary>
    ''' Set to true if the relationship is to the primary business of the individual.
    ''' </summary>
    ''' <value>The is primary business indicator.</value>
    Public Property ISPRIMARYBUSINESS As InArgument(Of System.Nullable(Of System.Boolean))

    ''' <summary>
    ''' Set to true if the relationship is a matching gift relationship for the individual.
    ''' </summary>
    ''' <value>The is matching gift relationship indicator.</value>
    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of System.Nullable(Of System.Boolean))

    ''' <summary>
    ''' Set to true if a primary soft credit relationship between the individual and organization already exists.
    ''' </summary>
    ''' <value>The primary soft credit relationship exists indicator.</value>
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))

    ''' <summary>
    ''' Gets or sets the proportional amount that an amount donated to the organization should be soft credited to the individual. Used when the type is Primary recognition.
    ''' </summary>
    ''' <value>The primary soft credit match factor.</value>
    Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

    ''' <summary>
    ''' Set to true if the reciprocal relationship is a soft credit relationship.
    ''' </summary>
    ''' <value>The reciprocal soft credit relationship exists indicator.</value>
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))

    ''' <summary>
    ''' Gets or sets the proportional amount that an amount donated to the individual should be soft credited to the organization. Used when the type is reciprocal recognition.
    ''' </summary>
    ''' <value>The reciprocal soft credit match factor.</value>
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

    ''' <summary>
    ''' Gets or sets the type code ID of the primary recognition type code in the relationship. See the RoleRecognitionType code table.
    ''' </summary>
    ''' <value>The primary recognition Type code Id.</value>
    Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Gets or sets the type code ID of the reciprocal recognition type code in the relationship. See the RoleRecognitionType code table.
    ''' </summary>
    ''' <value>The reciprocal recognition Type code Id.</value>
    Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))


    ''' <summary>
    ''' This method repeats the Assign Values activity field for field. A field added to or removed
    ''' from one copy has to be changed in the other, or the two activities will fill the form data
    ''' differently.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipSpecificOrganizationToIndividualAddFormData)

        ' The loaded form data comes from ExecuteDataFormLoad, which runs first. Only bound
        ' arguments overwrite it, so unbound arguments keep the values the load returned.
        If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
            fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
        End If

        If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
            fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
        End If

        If ISCONTACT.Expression IsNot Nothing Then
            fd.ISCONTACT = ISCONTACT.Get(context)
        End If

        If ISPRIMARYCONTACT.Expression IsNot Nothing Then
            fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
        End If

        If CONTACTTYPECODEID.Expression IsNot Nothing Then
            fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
        End If

        If STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = STARTDATE.Get(context)
        End If

        If ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = ENDDATE.Get(context)
        End If

        If POSITION.Expression IsNot Nothing Then
            fd.POSITION = POSITION.Get(context)
        End If

        If ISPRIMARYBUSINESS.Expression IsNot Nothing Then
            fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
        End If

        If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then
            fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
        End If

        If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If

        ' A bound Decimal factor always writes a number here, so it replaces any loaded factor,
        ' including with zero.
        If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        End If

        If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If

        If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        End If

        If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
        End If

        If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        End If

    End Sub

    ''' <summary>
    ''' Loads data into the form data object. This method runs once at the beginning of the add form context operation. 
    ''' </summary>
    ''' <param name="context">The activity context.</param>
    ''' <param name="provider">The service provider.</param>
    ''' <param name="contextRecordId">The ID of the specific record from which to load data.</param>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As RelationshipSpecificOrganizationToIndividualAddFormData
        ' The loaded defaults are returned as the form data that AssignValuesToFormData then
        ' edits. contextRecordId is passed through unchanged, and any failure in the load surfaces
        ' from this call before any argument is applied.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipSpecificOrganizationToIndividualAddForm.LoadData(provider, contextRecordId)
    End Function


    ''' <summary>
    ''' These catalog properties return fixed strings that describe the form to the workflow
    ''' catalog. They do not depend on any argument or on the loaded data.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Specific Organization to Individual Add Form"
        End Get
    End Property


    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to add an organization to individual relationship record for a specific organization and individual."
        End Get
    End Property


    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship"
        End Get
    End Property


    ''' <summary>
    ''' The context record type names the kind of record whose ID arrives as contextRecordId in
    ''' ExecuteDataFormLoad.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Organization With Constituent"
        End Get
    End Property

End Class
End Namespace
