' Copies workflow input arguments onto a CorrespondenceProcessAddForm2Data instance, so a workflow
' can fill in the fields of that add form. Each public InArgument property has the same name and
' type as one field of the data class. AssignValuesToFormData, the override of the generic
' FormDataAssignValues base, reads each argument from the running activity context and writes it
' into the form data. Only arguments bound to an expression are copied, so fields the workflow
' leaves unbound keep whatever value fd already held.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.CorrespondenceProcess
    ''' <summary>
    ''' Supplies a toolbox image resource name and the display label for this activity, which marks
    ''' it as the assign-values step for this form.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceProcessAddForm2 (Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class CorrespondenceProcessAddForm2AssignValues
        Inherits FormDataAssignValues(Of WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddForm2Data)
        ''' <summary>
        ''' Each argument below feeds the fd field of the same name, and AssignValuesToFormData
        ''' assigns it directly with no conversion, so names and types must stay in step with the
        ''' data class.
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        ''' <summary>
        ''' A Guid? argument lets a workflow pass Nothing to clear an identifier, which differs from
        ''' leaving the argument unbound, where the field is not touched at all.
        ''' </summary>
        Public Property IDSETREGISTERID As InArgument(Of Guid?)
        ''' <summary>
        ''' The file content arrives as a byte array and its reference is assigned to fd with no
        ''' copy made here, while the matching file name travels in the separate string argument on
        ''' the next line.
        ''' </summary>
        Public Property LETTERFILE As InArgument(Of Byte())
        Public Property LETTERFILENAME As InArgument(Of String)
        Public Property LABELFILE As InArgument(Of Byte())
        Public Property LABELFILENAME As InArgument(Of String)
        Public Property QUERYVIEWID As InArgument(Of Guid?)
        ''' <summary>
        ''' Boolean? keeps three states (True, False and Nothing), and a bound expression that
        ''' yields Nothing still overwrites fd's value.
        ''' </summary>
        Public Property UPDATECONSTITUENTRECORD As InArgument(Of Boolean?)
        Public Property CORRESPONDENCECODEID As InArgument(Of Guid?)
        Public Property COMMENTS As InArgument(Of String)
        Public Property CREATEOUTPUTIDSET As InArgument(Of Boolean?)
        Public Property OUTPUTIDSETNAME As InArgument(Of String)
        Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Boolean?)
        Public Property EXCLUDEMAIL As InArgument(Of Boolean?)
        Public Property EXCLUDEPHONE As InArgument(Of Boolean?)
        Public Property EXCLUDEEMAIL As InArgument(Of Boolean?)
        Public Property HASNAMEFORMATS As InArgument(Of Boolean?)
        Public Property ADDRESSEEFORMATID As InArgument(Of Guid?)
        Public Property ALTADDRESSEEFORMATID As InArgument(Of Guid?)
        Public Property ADDRESSEEFUNCTIONID As InArgument(Of Guid?)
        Public Property SALUTATIONFORMATID As InArgument(Of Guid?)
        Public Property ALTSALUTATIONFORMATID As InArgument(Of Guid?)
        Public Property SALUTATIONFUNCTIONID As InArgument(Of Guid?)
        Public Property CONTACTADDRESSEEFORMATID As InArgument(Of Guid?)
        Public Property ALTCONTACTADDRESSEEFORMATID As InArgument(Of Guid?)
        Public Property CONTACTADDRESSEEFUNCTIONID As InArgument(Of Guid?)
        ''' <summary>
        ''' Typed with the enumeration nested in the data class, so the value passes straight into
        ''' fd without conversion.
        ''' </summary>
        Public Property ORGSALUTATIONCODE As InArgument(Of WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddForm2Data.ORGSALUTATIONCODEVALUES)
        Public Property CONTACTSALUTATIONFORMATID As InArgument(Of Guid?)
        Public Property ALTCONTACTSALUTATIONFORMATID As InArgument(Of Guid?)
        Public Property CONTACTSALUTATIONFUNCTIONID As InArgument(Of Guid?)
        Public Property CONTACTSALUTATIONOPTIONCODE As InArgument(Of WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddForm2Data.CONTACTSALUTATIONOPTIONCODEVALUES)
        Public Property CUSTOMNAME As InArgument(Of String)
        Public Property USEADDRESSEEFORMAT As InArgument(Of Boolean?)
        Public Property USEADDRESSEESYSTEMFUNCTION As InArgument(Of Boolean?)
        Public Property USESALUTATIONFORMAT As InArgument(Of Boolean?)
        Public Property USESALUTATIONSYSTEMFUNCTION As InArgument(Of Boolean?)
        Public Property USECONTACTADDRESSEEFORMAT As InArgument(Of Boolean?)
        Public Property USECONTACTADDRESSEESYSTEMFUNCTION As InArgument(Of Boolean?)
        Public Property USECONTACTSALUTATIONFORMAT As InArgument(Of Boolean?)
        Public Property USECONTACTSALUTATIONSYSTEMFUNCTION As InArgument(Of Boolean?)
        ''' <summary>
        ''' Visits every argument in declaration order, and for each one that has an expression,
        ''' evaluates it against context and stores the result in the same-named field of fd. None
        ''' of the assignments read fd, so each argument is evaluated independently of the others.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddForm2Data)
            ' Testing Expression rather than the value separates an unbound argument from one
            ' bound to Nothing. If only NAME is bound, to "Mailing", then fd.NAME becomes
            ' "Mailing" and DESCRIPTION keeps its prior value; a DESCRIPTION bound to Nothing
            ' would instead set that field to Nothing.
            If Not Me.NAME.Expression Is Nothing Then fd.NAME = Me.NAME.Get(context)
            If Not Me.DESCRIPTION.Expression Is Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            If Not Me.IDSETREGISTERID.Expression Is Nothing Then fd.IDSETREGISTERID = Me.IDSETREGISTERID.Get(context)
            If Not Me.LETTERFILE.Expression Is Nothing Then fd.LETTERFILE = Me.LETTERFILE.Get(context)
            If Not Me.LETTERFILENAME.Expression Is Nothing Then fd.LETTERFILENAME = Me.LETTERFILENAME.Get(context)
            If Not Me.LABELFILE.Expression Is Nothing Then fd.LABELFILE = Me.LABELFILE.Get(context)
            If Not Me.LABELFILENAME.Expression Is Nothing Then fd.LABELFILENAME = Me.LABELFILENAME.Get(context)
            If Not Me.QUERYVIEWID.Expression Is Nothing Then fd.QUERYVIEWID = Me.QUERYVIEWID.Get(context)
            If Not Me.UPDATECONSTITUENTRECORD.Expression Is Nothing Then fd.UPDATECONSTITUENTRECORD = Me.UPDATECONSTITUENTRECORD.Get(context)
            If Not Me.CORRESPONDENCECODEID.Expression Is Nothing Then fd.CORRESPONDENCECODEID = Me.CORRESPONDENCECODEID.Get(context)
            If Not Me.COMMENTS.Expression Is Nothing Then fd.COMMENTS = Me.COMMENTS.Get(context)
            ' CREATEOUTPUTIDSET, OUTPUTIDSETNAME and OVERWRITEOUTPUTIDSET are each copied on their
            ' own, and nothing here relates one to another, such as requiring a name when the
            ' Boolean is True.
            If Not Me.CREATEOUTPUTIDSET.Expression Is Nothing Then fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
            If Not Me.OUTPUTIDSETNAME.Expression Is Nothing Then fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
            If Not Me.OVERWRITEOUTPUTIDSET.Expression Is Nothing Then fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
            If Not Me.EXCLUDEMAIL.Expression Is Nothing Then fd.EXCLUDEMAIL = Me.EXCLUDEMAIL.Get(context)
            If Not Me.EXCLUDEPHONE.Expression Is Nothing Then fd.EXCLUDEPHONE = Me.EXCLUDEPHONE.Get(context)
            If Not Me.EXCLUDEEMAIL.Expression Is Nothing Then fd.EXCLUDEEMAIL = Me.EXCLUDEEMAIL.Get(context)
            If Not Me.HASNAMEFORMATS.Expression Is Nothing Then fd.HASNAMEFORMATS = Me.HASNAMEFORMATS.Get(context)
            If Not Me.ADDRESSEEFORMATID.Expression Is Nothing Then fd.ADDRESSEEFORMATID = Me.ADDRESSEEFORMATID.Get(context)
            If Not Me.ALTADDRESSEEFORMATID.Expression Is Nothing Then fd.ALTADDRESSEEFORMATID = Me.ALTADDRESSEEFORMATID.Get(context)
            If Not Me.ADDRESSEEFUNCTIONID.Expression Is Nothing Then fd.ADDRESSEEFUNCTIONID = Me.ADDRESSEEFUNCTIONID.Get(context)
            If Not Me.SALUTATIONFORMATID.Expression Is Nothing Then fd.SALUTATIONFORMATID = Me.SALUTATIONFORMATID.Get(context)
            If Not Me.ALTSALUTATIONFORMATID.Expression Is Nothing Then fd.ALTSALUTATIONFORMATID = Me.ALTSALUTATIONFORMATID.Get(context)
            If Not Me.SALUTATIONFUNCTIONID.Expression Is Nothing Then fd.SALUTATIONFUNCTIONID = Me.SALUTATIONFUNCTIONID.Get(context)
            If Not Me.CONTACTADDRESSEEFORMATID.Expression Is Nothing Then fd.CONTACTADDRESSEEFORMATID = Me.CONTACTADDRESSEEFORMATID.Get(context)
            If Not Me.ALTCONTACTADDRESSEEFORMATID.Expression Is Nothing Then fd.ALTCONTACTADDRESSEEFORMATID = Me.ALTCONTACTADDRESSEEFORMATID.Get(context)
            If Not Me.CONTACTADDRESSEEFUNCTIONID.Expression Is Nothing Then fd.CONTACTADDRESSEEFUNCTIONID = Me.CONTACTADDRESSEEFUNCTIONID.Get(context)
            ' The enumeration arguments follow the same bound-only rule as every other argument.
            If Not Me.ORGSALUTATIONCODE.Expression Is Nothing Then fd.ORGSALUTATIONCODE = Me.ORGSALUTATIONCODE.Get(context)
            If Not Me.CONTACTSALUTATIONFORMATID.Expression Is Nothing Then fd.CONTACTSALUTATIONFORMATID = Me.CONTACTSALUTATIONFORMATID.Get(context)
            If Not Me.ALTCONTACTSALUTATIONFORMATID.Expression Is Nothing Then fd.ALTCONTACTSALUTATIONFORMATID = Me.ALTCONTACTSALUTATIONFORMATID.Get(context)
            If Not Me.CONTACTSALUTATIONFUNCTIONID.Expression Is Nothing Then fd.CONTACTSALUTATIONFUNCTIONID = Me.CONTACTSALUTATIONFUNCTIONID.Get(context)
            If Not Me.CONTACTSALUTATIONOPTIONCODE.Expression Is Nothing Then fd.CONTACTSALUTATIONOPTIONCODE = Me.CONTACTSALUTATIONOPTIONCODE.Get(context)
            If Not Me.CUSTOMNAME.Expression Is Nothing Then fd.CUSTOMNAME = Me.CUSTOMNAME.Get(context)
            If Not Me.USEADDRESSEEFORMAT.Expression Is Nothing Then fd.USEADDRESSEEFORMAT = Me.USEADDRESSEEFORMAT.Get(context)
            If Not Me.USEADDRESSEESYSTEMFUNCTION.Expression Is Nothing Then fd.USEADDRESSEESYSTEMFUNCTION = Me.USEADDRESSEESYSTEMFUNCTION.Get(context)
            If Not Me.USESALUTATIONFORMAT.Expression Is Nothing Then fd.USESALUTATIONFORMAT = Me.USESALUTATIONFORMAT.Get(context)
            If Not Me.USESALUTATIONSYSTEMFUNCTION.Expression Is Nothing Then fd.USESALUTATIONSYSTEMFUNCTION = Me.USESALUTATIONSYSTEMFUNCTION.Get(context)
            If Not Me.USECONTACTADDRESSEEFORMAT.Expression Is Nothing Then fd.USECONTACTADDRESSEEFORMAT = Me.USECONTACTADDRESSEEFORMAT.Get(context)
            If Not Me.USECONTACTADDRESSEESYSTEMFUNCTION.Expression Is Nothing Then fd.USECONTACTADDRESSEESYSTEMFUNCTION = Me.USECONTACTADDRESSEESYSTEMFUNCTION.Get(context)
            If Not Me.USECONTACTSALUTATIONFORMAT.Expression Is Nothing Then fd.USECONTACTSALUTATIONFORMAT = Me.USECONTACTSALUTATIONFORMAT.Get(context)
            ' Adding a field to the data class needs both a new InArgument property above and a
            ' matching line here, or this activity cannot set that field.
            If Not Me.USECONTACTSALUTATIONSYSTEMFUNCTION.Expression Is Nothing Then fd.USECONTACTSALUTATIONSYSTEMFUNCTION = Me.USECONTACTSALUTATIONSYSTEMFUNCTION.Get(context)
        End Sub
    End Class
End Namespace
