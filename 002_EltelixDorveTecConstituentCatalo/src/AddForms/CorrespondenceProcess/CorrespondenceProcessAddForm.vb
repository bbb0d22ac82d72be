' Workflow activity that takes correspondence-process settings as bound input arguments and turns
' them into a form data object for a web API add form. The generic AddForm base class runs the
' activity and calls two hooks defined here. ExecuteDataFormLoad gets a form data object from the
' service provider. AssignValuesToFormData writes each bound argument onto a form data object,
' leaving unbound fields unchanged. The read-only CatalogSpec properties give the catalog name,
' description and record types of the form.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess

Namespace AddForms.CorrespondenceProcess

    ''' <summary>
    ''' The toolbox attribute names an embedded image resource by its full dotted name and gives the
    ''' display name, so renaming the resource or moving its namespace breaks the toolbox icon; the
    ''' Designer attribute makes the workflow designer edit this activity through AddFormDesigner.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceProcessAddForm")>
    <Designer(GetType(AddFormDesigner))>
    Public NotInheritable Class CorrespondenceProcessAddForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddFormData)

        ''' <summary>
        ''' Each InArgument property matches a form data field of the same name and type, and each
        ''' is read in AssignValuesToFormData; adding a property without a matching assignment line
        ''' there means its bound value never reaches the form.
        ''' </summary>
        Public Property NAME As System.Activities.InArgument(Of System.String)
        Public Property DESCRIPTION As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' Nullable GUID and Boolean arguments let a bound expression produce Nothing; because
        ''' AssignValuesToFormData tests whether an expression is bound rather than what it returns,
        ''' binding an expression that yields Nothing writes Nothing into the field, while leaving
        ''' the argument unbound keeps the field's existing value.
        ''' </summary>
        Public Property IDSETREGISTERID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        ''' <summary>
        ''' File content travels as a raw byte array, with its file name passed separately in
        ''' LETTERFILENAME; LABELFILE and LABELFILENAME below follow the same pattern.
        ''' </summary>
        Public Property LETTERFILE As System.Activities.InArgument(Of Byte())
        Public Property LETTERFILENAME As System.Activities.InArgument(Of System.String)
        Public Property LABELFILE As System.Activities.InArgument(Of Byte())
        Public Property LABELFILENAME As System.Activities.InArgument(Of System.String)
        Public Property QUERYVIEWID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        Public Property UPDATECONSTITUENTRECORD As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property CORRESPONDENCECODEID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        Public Property COMMENTS As System.Activities.InArgument(Of System.String)
        Public Property CREATEOUTPUTIDSET As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property OUTPUTIDSETNAME As System.Activities.InArgument(Of System.String)
        Public Property OVERWRITEOUTPUTIDSET As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property EXCLUDEMAIL As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property EXCLUDEPHONE As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property EXCLUDEEMAIL As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property HASNAMEFORMATS As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property ADDRESSEEFORMATID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        Public Property ALTADDRESSEEFORMATID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        Public Property ADDRESSEEFUNCTIONID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        Public Property SALUTATIONFORMATID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        Public Property ALTSALUTATIONFORMATID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        Public Property SALUTATIONFUNCTIONID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        Public Property CONTACTADDRESSEEFORMATID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        Public Property ALTCONTACTADDRESSEEFORMATID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        Public Property CONTACTADDRESSEEFUNCTIONID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Unlike most arguments, this one is typed as an enumeration nested in the form data class
        ''' and is not nullable, so a bound expression always supplies one of that enumeration's
        ''' members.
        ''' </summary>
        Public Property ORGSALUTATIONCODE As System.Activities.InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddFormData.ORGSALUTATIONCODEVALUES)
        Public Property CONTACTSALUTATIONFORMATID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        Public Property ALTCONTACTSALUTATIONFORMATID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        Public Property CONTACTSALUTATIONFUNCTIONID As System.Activities.InArgument(Of Global.System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Also a non-nullable nested enumeration, handled like ORGSALUTATIONCODE when values are
        ''' copied to the form data.
        ''' </summary>
        Public Property CONTACTSALUTATIONOPTIONCODE As System.Activities.InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddFormData.CONTACTSALUTATIONOPTIONCODEVALUES)
        Public Property CUSTOMNAME As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' The eight USE flags below are nullable Booleans copied one-to-one onto the form data;
        ''' nothing in this class checks them against the format and function IDs above.
        ''' </summary>
        Public Property USEADDRESSEEFORMAT As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property USEADDRESSEESYSTEMFUNCTION As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property USESALUTATIONFORMAT As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property USESALUTATIONSYSTEMFUNCTION As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property USECONTACTADDRESSEEFORMAT As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property USECONTACTADDRESSEESYSTEMFUNCTION As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property USECONTACTSALUTATIONFORMAT As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))
        Public Property USECONTACTSALUTATIONSYSTEMFUNCTION As System.Activities.InArgument(Of Global.System.Nullable(Of System.Boolean))

        ''' <summary>
        ''' Walks all 41 arguments in declaration order and, for each one that has a bound
        ''' expression, evaluates it once in the current activity context and stores the result in
        ''' the matching fd field. For example, if a workflow binds only NAME and COMMENTS, exactly
        ''' those two fields change and the other 39 keep whatever the incoming fd already holds.
        ''' There is no cross-field validation here.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddFormData)
            ' Testing Expression rather than the evaluated value separates "not configured" from
            ' "configured as Nothing"; Get reads the argument's value for this execution through
            ' the context, so the value can differ between runs of the same activity instance.
            If Me.NAME.Expression IsNot Nothing Then fd.NAME = Me.NAME.Get(context)
            If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            If Me.IDSETREGISTERID.Expression IsNot Nothing Then fd.IDSETREGISTERID = Me.IDSETREGISTERID.Get(context)
            ' The evaluated byte array is assigned as-is; no size or content check happens before
            ' it reaches the form data.
            If Me.LETTERFILE.Expression IsNot Nothing Then fd.LETTERFILE = Me.LETTERFILE.Get(context)
            If Me.LETTERFILENAME.Expression IsNot Nothing Then fd.LETTERFILENAME = Me.LETTERFILENAME.Get(context)
            If Me.LABELFILE.Expression IsNot Nothing Then fd.LABELFILE = Me.LABELFILE.Get(context)
            If Me.LABELFILENAME.Expression IsNot Nothing Then fd.LABELFILENAME = Me.LABELFILENAME.Get(context)
            If Me.QUERYVIEWID.Expression IsNot Nothing Then fd.QUERYVIEWID = Me.QUERYVIEWID.Get(context)
            If Me.UPDATECONSTITUENTRECORD.Expression IsNot Nothing Then fd.UPDATECONSTITUENTRECORD = Me.UPDATECONSTITUENTRECORD.Get(context)
            If Me.CORRESPONDENCECODEID.Expression IsNot Nothing Then fd.CORRESPONDENCECODEID = Me.CORRESPONDENCECODEID.Get(context)
            If Me.COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = Me.COMMENTS.Get(context)
            If Me.CREATEOUTPUTIDSET.Expression IsNot Nothing Then fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
            If Me.OUTPUTIDSETNAME.Expression IsNot Nothing Then fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
            If Me.OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
            If Me.EXCLUDEMAIL.Expression IsNot Nothing Then fd.EXCLUDEMAIL = Me.EXCLUDEMAIL.Get(context)
            If Me.EXCLUDEPHONE.Expression IsNot Nothing Then fd.EXCLUDEPHONE = Me.EXCLUDEPHONE.Get(context)
            If Me.EXCLUDEEMAIL.Expression IsNot Nothing Then fd.EXCLUDEEMAIL = Me.EXCLUDEEMAIL.Get(context)
            If Me.HASNAMEFORMATS.Expression IsNot Nothing Then fd.HASNAMEFORMATS = Me.HASNAMEFORMATS.Get(context)
            If Me.ADDRESSEEFORMATID.Expression IsNot Nothing Then fd.ADDRESSEEFORMATID = Me.ADDRESSEEFORMATID.Get(context)
            If Me.ALTADDRESSEEFORMATID.Expression IsNot Nothing Then fd.ALTADDRESSEEFORMATID = Me.ALTADDRESSEEFORMATID.Get(context)
            If Me.ADDRESSEEFUNCTIONID.Expression IsNot Nothing Then fd.ADDRESSEEFUNCTIONID = Me.ADDRESSEEFUNCTIONID.Get(context)
            If Me.SALUTATIONFORMATID.Expression IsNot Nothing Then fd.SALUTATIONFORMATID = Me.SALUTATIONFORMATID.Get(context)
            If Me.ALTSALUTATIONFORMATID.Expression IsNot Nothing Then fd.ALTSALUTATIONFORMATID = Me.ALTSALUTATIONFORMATID.Get(context)
            If Me.SALUTATIONFUNCTIONID.Expression IsNot Nothing Then fd.SALUTATIONFUNCTIONID = Me.SALUTATIONFUNCTIONID.Get(context)
            If Me.CONTACTADDRESSEEFORMATID.Expression IsNot Nothing Then fd.CONTACTADDRESSEEFORMATID = Me.CONTACTADDRESSEEFORMATID.Get(context)
            If Me.ALTCONTACTADDRESSEEFORMATID.Expression IsNot Nothing Then fd.ALTCONTACTADDRESSEEFORMATID = Me.ALTCONTACTADDRESSEEFORMATID.Get(context)
            If Me.CONTACTADDRESSEEFUNCTIONID.Expression IsNot Nothing Then fd.CONTACTADDRESSEEFUNCTIONID = Me.CONTACTADDRESSEEFUNCTIONID.Get(context)
            ' Because the enumeration is not nullable, binding this argument always sets a
            ' concrete member; leaving it unbound keeps the value already in fd.
            If Me.ORGSALUTATIONCODE.Expression IsNot Nothing Then fd.ORGSALUTATIONCODE = Me.ORGSALUTATIONCODE.Get(context)
            If Me.CONTACTSALUTATIONFORMATID.Expression IsNot Nothing Then fd.CONTACTSALUTATIONFORMATID = Me.CONTACTSALUTATIONFORMATID.Get(context)
            If Me.ALTCONTACTSALUTATIONFORMATID.Expression IsNot Nothing Then fd.ALTCONTACTSALUTATIONFORMATID = Me.ALTCONTACTSALUTATIONFORMATID.Get(context)
            If Me.CONTACTSALUTATIONFUNCTIONID.Expression IsNot Nothing Then fd.CONTACTSALUTATIONFUNCTIONID = Me.CONTACTSALUTATIONFUNCTIONID.Get(context)
            If Me.CONTACTSALUTATIONOPTIONCODE.Expression IsNot Nothing Then fd.CONTACTSALUTATIONOPTIONCODE = Me.CONTACTSALUTATIONOPTIONCODE.Get(context)
            If Me.CUSTOMNAME.Expression IsNot Nothing Then fd.CUSTOMNAME = Me.CUSTOMNAME.Get(context)
            If Me.USEADDRESSEEFORMAT.Expression IsNot Nothing Then fd.USEADDRESSEEFORMAT = Me.USEADDRESSEEFORMAT.Get(context)
            If Me.USEADDRESSEESYSTEMFUNCTION.Expression IsNot Nothing Then fd.USEADDRESSEESYSTEMFUNCTION = Me.USEADDRESSEESYSTEMFUNCTION.Get(context)
            If Me.USESALUTATIONFORMAT.Expression IsNot Nothing Then fd.USESALUTATIONFORMAT = Me.USESALUTATIONFORMAT.Get(context)
            If Me.USESALUTATIONSYSTEMFUNCTION.Expression IsNot Nothing Then fd.USESALUTATIONSYSTEMFUNCTION = Me.USESALUTATIONSYSTEMFUNCTION.Get(context)
            If Me.USECONTACTADDRESSEEFORMAT.Expression IsNot Nothing Then fd.USECONTACTADDRESSEEFORMAT = Me.USECONTACTADDRESSEEFORMAT.Get(context)
            If Me.USECONTACTADDRESSEESYSTEMFUNCTION.Expression IsNot Nothing Then fd.USECONTACTADDRESSEESYSTEMFUNCTION = Me.USECONTACTADDRESSEESYSTEMFUNCTION.Get(context)
            If Me.USECONTACTSALUTATIONFORMAT.Expression IsNot Nothing Then fd.USECONTACTSALUTATIONFORMAT = Me.USECONTACTSALUTATIONFORMAT.Get(context)
            If Me.USECONTACTSALUTATIONSYSTEMFUNCTION.Expression IsNot Nothing Then fd.USECONTACTSALUTATIONSYSTEMFUNCTION = Me.USECONTACTSALUTATIONSYSTEMFUNCTION.Get(context)
        End Sub

        ''' <summary>
        ''' Builds the form data by calling the static LoadData of the web API client form class
        ''' with only the provider; the context and contextRecordId parameters are ignored. The
        ''' target type is fully qualified because an unqualified CorrespondenceProcessAddForm
        ''' inside this namespace would refer to this activity class, which has no LoadData.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As System.String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddForm.LoadData(provider)
        End Function


        ''' <summary>
        ''' The catalog metadata below is returned as fixed strings, so changing them only means
        ''' editing these literals.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Correspondence Process Add Form"
            End Get
        End Property

        ''' <summary>
        ''' The description is a literal for catalog listings and has no effect on how the activity
        ''' runs.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Form for adding a new correspondence parameter set."
            End Get
        End Property

        ''' <summary>
        ''' Record type string reported to the catalog for records this form adds.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Correspondence Process"
            End Get
        End Property

        ''' <summary>
        ''' Returns an empty string for the context record type, which fits ExecuteDataFormLoad
        ''' making no use of contextRecordId.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
