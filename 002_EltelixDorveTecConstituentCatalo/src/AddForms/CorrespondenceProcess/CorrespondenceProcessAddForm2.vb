' Defines a workflow activity for a form that adds a correspondence process record, with one input
' argument per field of the form's data object. When the form data is loaded, ExecuteDataFormLoad
' gets a fresh data object from the web API client's LoadData, passing only the service provider.
' AssignValuesToFormData then copies each bound argument onto a data object, field by field and
' under the same name, so the argument list and the data class must stay in step. The read-only
' catalog properties return fixed strings that describe the form.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess

Namespace AddForms.CorrespondenceProcess

    ''' <summary>
    ''' These attributes attach the activity to the add-form designer and give it a toolbox entry,
    ''' using an embedded image resource name and the display name of this class.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceProcessAddForm2")>
    <Designer(GetType(AddFormDesigner))>
    Public NotInheritable Class CorrespondenceProcessAddForm2
        Inherits AddForm(Of CorrespondenceProcessAddForm2Data)

        ''' <summary>
        ''' Each property is a workflow input argument whose type matches the field of the same name
        ''' on CorrespondenceProcessAddForm2Data. Most value types are wrapped in Nullable, so a
        ''' bound expression can deliberately supply no value. Adding a field means adding both the
        ''' argument and its line in AssignValuesToFormData.
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property IDSETREGISTERID As InArgument(Of Nullable(Of Guid))
        ''' <summary>
        ''' The letter template travels as raw bytes. Its name goes in LETTERFILENAME, and these are
        ''' copied as two independent fields, so a caller binding one usually binds the other.
        ''' </summary>
        Public Property LETTERFILE As InArgument(Of Byte())
        Public Property LETTERFILENAME As InArgument(Of String)
        ''' <summary>
        ''' The label file follows the same bytes-plus-name pairing as the letter file above.
        ''' </summary>
        Public Property LABELFILE As InArgument(Of Byte())
        Public Property LABELFILENAME As InArgument(Of String)
        Public Property QUERYVIEWID As InArgument(Of Nullable(Of Guid))
        Public Property UPDATECONSTITUENTRECORD As InArgument(Of Nullable(Of Boolean))
        Public Property CORRESPONDENCECODEID As InArgument(Of Nullable(Of Guid))
        Public Property COMMENTS As InArgument(Of String)
        Public Property CREATEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))
        Public Property OUTPUTIDSETNAME As InArgument(Of String)
        Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))
        Public Property EXCLUDEMAIL As InArgument(Of Nullable(Of Boolean))
        Public Property EXCLUDEPHONE As InArgument(Of Nullable(Of Boolean))
        Public Property EXCLUDEEMAIL As InArgument(Of Nullable(Of Boolean))
        ''' <summary>
        ''' HASNAMEFORMATS and the name-format IDs below it are all optional GUIDs or flags. Nothing
        ''' here checks that they agree with each other; the data object receives whatever
        ''' combination is bound.
        ''' </summary>
        Public Property HASNAMEFORMATS As InArgument(Of Nullable(Of Boolean))
        Public Property ADDRESSEEFORMATID As InArgument(Of Nullable(Of Guid))
        Public Property ALTADDRESSEEFORMATID As InArgument(Of Nullable(Of Guid))
        Public Property ADDRESSEEFUNCTIONID As InArgument(Of Nullable(Of Guid))
        Public Property SALUTATIONFORMATID As InArgument(Of Nullable(Of Guid))
        Public Property ALTSALUTATIONFORMATID As InArgument(Of Nullable(Of Guid))
        Public Property SALUTATIONFUNCTIONID As InArgument(Of Nullable(Of Guid))
        Public Property CONTACTADDRESSEEFORMATID As InArgument(Of Nullable(Of Guid))
        Public Property ALTCONTACTADDRESSEEFORMATID As InArgument(Of Nullable(Of Guid))
        Public Property CONTACTADDRESSEEFUNCTIONID As InArgument(Of Nullable(Of Guid))
        ''' <summary>
        ''' Unlike the surrounding arguments, this one is typed as the data class's nested
        ''' enumeration and is not Nullable. A bound expression must therefore produce one of the
        ''' enumeration's values.
        ''' </summary>
        Public Property ORGSALUTATIONCODE As InArgument(Of CorrespondenceProcessAddForm2Data.ORGSALUTATIONCODEVALUES)
        Public Property CONTACTSALUTATIONFORMATID As InArgument(Of Nullable(Of Guid))
        Public Property ALTCONTACTSALUTATIONFORMATID As InArgument(Of Nullable(Of Guid))
        Public Property CONTACTSALUTATIONFUNCTIONID As InArgument(Of Nullable(Of Guid))
        ''' <summary>
        ''' This is also a non-nullable nested enumeration, with the same constraint as
        ''' ORGSALUTATIONCODE.
        ''' </summary>
        Public Property CONTACTSALUTATIONOPTIONCODE As InArgument(Of CorrespondenceProcessAddForm2Data.CONTACTSALUTATIONOPTIONCODEVALUES)
        Public Property CUSTOMNAME As InArgument(Of String)
        ''' <summary>
        ''' The eight USE... flags that end the list are copied like every other argument. Any
        ''' interplay between them is left to whatever consumes the data object.
        ''' </summary>
        Public Property USEADDRESSEEFORMAT As InArgument(Of Nullable(Of Boolean))
        Public Property USEADDRESSEESYSTEMFUNCTION As InArgument(Of Nullable(Of Boolean))
        Public Property USESALUTATIONFORMAT As InArgument(Of Nullable(Of Boolean))
        Public Property USESALUTATIONSYSTEMFUNCTION As InArgument(Of Nullable(Of Boolean))
        Public Property USECONTACTADDRESSEEFORMAT As InArgument(Of Nullable(Of Boolean))
        Public Property USECONTACTADDRESSEESYSTEMFUNCTION As InArgument(Of Nullable(Of Boolean))
        Public Property USECONTACTSALUTATIONFORMAT As InArgument(Of Nullable(Of Boolean))
        Public Property USECONTACTSALUTATIONSYSTEMFUNCTION As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' This method fills the data object from the arguments. Each line tests Expression before
        ''' reading, so an argument left unbound in the workflow leaves the matching field of fd
        ''' untouched. For example, if only NAME and COMMENTS are bound, just those two fields
        ''' change and every other field keeps the value fd already held. An argument bound to an
        ''' expression that evaluates to Nothing does write Nothing into its field, which is how a
        ''' caller clears a value rather than leaving it alone.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CorrespondenceProcessAddForm2Data)
            ' Values are read through Get(context), so each expression is evaluated in the running
            ' workflow's context at the moment this method runs.
            If Me.NAME.Expression IsNot Nothing Then fd.NAME = Me.NAME.Get(context)
            If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            If Me.IDSETREGISTERID.Expression IsNot Nothing Then fd.IDSETREGISTERID = Me.IDSETREGISTERID.Get(context)
            ' The byte array obtained from the argument is assigned directly to the field.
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
            ' The enumeration is assigned as-is, with no mapping between the argument's type and
            ' the field's type, because both use the data class's own nested enumeration.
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
            ' The last assignment; its order relative to the others does not matter, since each
            ' line writes a distinct field.
            If Me.USECONTACTSALUTATIONSYSTEMFUNCTION.Expression IsNot Nothing Then fd.USECONTACTSALUTATIONSYSTEMFUNCTION = Me.USECONTACTSALUTATIONSYSTEMFUNCTION.Get(context)
        End Sub

        ''' <summary>
        ''' This method produces the form's starting data by delegating to the web API client's
        ''' LoadData. Only the provider is passed on; neither the activity context nor
        ''' contextRecordId is used. The returned object is whatever LoadData yields, with no
        ''' further defaults applied here.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As CorrespondenceProcessAddForm2Data
            Dim d As CorrespondenceProcessAddForm2Data = Nothing
            ' The fully qualified name is needed because this activity class has the same simple
            ' name as the web API client class it calls.
            d = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess.CorrespondenceProcessAddForm2.LoadData(provider)
            Return d
        End Function

        ''' <summary>
        ''' The catalog properties that follow return constant strings, so they are the same for
        ''' every instance of the activity and do not depend on any argument values.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Correspondence Process Add Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Form for adding a new correspondence parameter set."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Correspondence Process"
            End Get
        End Property

        ''' <summary>
        ''' This is also a fixed value; consistent with it, the load above takes no record ID from
        ''' its context.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

End Namespace
