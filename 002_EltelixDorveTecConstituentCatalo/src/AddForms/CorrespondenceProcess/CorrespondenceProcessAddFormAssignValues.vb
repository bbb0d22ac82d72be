Option Strict Off
Option Explicit On
Option Infer Off

Imports System
Imports System.ComponentModel
Imports System.Activities
Imports System.Linq

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.CorrespondenceProcess
''' <summary>
''' <para>Assign data from workflow values to the Correspondence Process Add form.</para>
''' </summary>
''' <remarks>Data validation may not be performed on the client.</remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceProcessAddForm (Assign Values)")> _
Public NotInheritable Class CorrespondenceProcessAddFormAssignValues
    Inherits FormDataAssignValues(Of CorrespondenceProcessAddFormData)
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.NAME" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property NAME As InArgument(Of String)
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.DESCRIPTION" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property DESCRIPTION As InArgument(Of String)
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.IDSETREGISTERID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property IDSETREGISTERID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.LETTERFILE" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property LETTERFILE As InArgument(Of Byte())
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.LETTERFILENAME" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property LETTERFILENAME As InArgument(Of String)
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.LABELFILE" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property LABELFILE As InArgument(Of Byte())
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.LABELFILENAME" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property LABELFILENAME As InArgument(Of String)
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.QUERYVIEWID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property QUERYVIEWID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.UPDATECONSTITUENTRECORD" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property UPDATECONSTITUENTRECORD As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.CORRESPONDENCECODEID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property CORRESPONDENCECODEID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.COMMENTS" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property COMMENTS As InArgument(Of String)
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.CREATEOUTPUTIDSET" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property CREATEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.OUTPUTIDSETNAME" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property OUTPUTIDSETNAME As InArgument(Of String)
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.OVERWRITEOUTPUTIDSET" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.EXCLUDEMAIL" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property EXCLUDEMAIL As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.EXCLUDEPHONE" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property EXCLUDEPHONE As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.EXCLUDEEMAIL" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property EXCLUDEEMAIL As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.HASNAMEFORMATS" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property HASNAMEFORMATS As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.ADDRESSEEFORMATID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property ADDRESSEEFORMATID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.ALTADDRESSEEFORMATID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property ALTADDRESSEEFORMATID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.ADDRESSEEFUNCTIONID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property ADDRESSEEFUNCTIONID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.SALUTATIONFORMATID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property SALUTATIONFORMATID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.ALTSALUTATIONFORMATID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property ALTSALUTATIONFORMATID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.SALUTATIONFUNCTIONID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property SALUTATIONFUNCTIONID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.CONTACTADDRESSEEFORMATID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property CONTACTADDRESSEEFORMATID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.ALTCONTACTADDRESSEEFORMATID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property ALTCONTACTADDRESSEEFORMATID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.CONTACTADDRESSEEFUNCTIONID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property CONTACTADDRESSEEFUNCTIONID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.ORGSALUTATIONCODE" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property ORGSALUTATIONCODE As InArgument(Of CorrespondenceProcessAddFormData.ORGSALUTATIONCODEVALUES)
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.CONTACTSALUTATIONFORMATID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property CONTACTSALUTATIONFORMATID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.ALTCONTACTSALUTATIONFORMATID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property ALTCONTACTSALUTATIONFORMATID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.CONTACTSALUTATIONFUNCTIONID" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property CONTACTSALUTATIONFUNCTIONID As InArgument(Of System.Nullable(Of System.Guid))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.CONTACTSALUTATIONOPTIONCODE" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property CONTACTSALUTATIONOPTIONCODE As InArgument(Of CorrespondenceProcessAddFormData.CONTACTSALUTATIONOPTIONCODEVALUES)
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.CUSTOMNAME" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property CUSTOMNAME As InArgument(Of String)
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.USEADDRESSEEFORMAT" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property USEADDRESSEEFORMAT As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.USEADDRESSEESYSTEMFUNCTION" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property USEADDRESSEESYSTEMFUNCTION As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.USESALUTATIONFORMAT" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property USESALUTATIONFORMAT As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.USESALUTATIONSYSTEMFUNCTION" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property USESALUTATIONSYSTEMFUNCTION As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.USECONTACTADDRESSEEFORMAT" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property USECONTACTADDRESSEEFORMAT As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.USECONTACTADDRESSEESYSTEMFUNCTION" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property USECONTACTADDRESSEESYSTEMFUNCTION As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.USECONTACTSALUTATIONFORMAT" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property USECONTACTSALUTATIONFORMAT As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Gets or sets a value for the <see cref="CorrespondenceProcessAddFormData.USECONTACTSALUTATIONSYSTEMFUNCTION" /> property of the <see cref="CorrespondenceProcessAddFormData" /> form.
''' </summary>
Public Property USECONTACTSALUTATIONSYSTEMFUNCTION As InArgument(Of System.Nullable(Of Boolean))
''' <summary>
''' Assigns values from the workflow to the <see cref="CorrespondenceProcessAddFormData" /> form data.
''' </summary>
''' <param name="context">The <see cref="CodeActivityContext" /> used to get values from the workflow.</param>
''' <param name="fd">The  <see cref="CorrespondenceProcessAddFormData" /> object to assign values to.</param>
Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As CorrespondenceProcessAddFormData)
' The Expression check separates "bound" from "unbound", not "non-null" from "null". An argument
' left unbound in the designer has no expression, so its line is skipped and the form field keeps
' whatever value it already held. A bound argument whose expression yields Nothing still
' overwrites the field with Nothing. For example, if NAME is bound to an expression returning
' "Spring appeal" and DESCRIPTION is unbound, only fd.NAME changes.
If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
' IDSETREGISTERID is a Nullable(Of Guid). A bound expression returning Nothing clears it on the
' form rather than leaving it unchanged.
If IDSETREGISTERID.Expression IsNot Nothing Then fd.IDSETREGISTERID = IDSETREGISTERID.Get(context)
' LETTERFILE and LETTERFILENAME are copied independently. Binding only one of them changes just
' that field and leaves its partner as it was, so the file and its name can end up out of step.
If LETTERFILE.Expression IsNot Nothing Then fd.LETTERFILE = LETTERFILE.Get(context)
If LETTERFILENAME.Expression IsNot Nothing Then fd.LETTERFILENAME = LETTERFILENAME.Get(context)
' LABELFILE and LABELFILENAME follow the same rule as the letter pair. Each one is set only when
' its own argument is bound.
If LABELFILE.Expression IsNot Nothing Then fd.LABELFILE = LABELFILE.Get(context)
If LABELFILENAME.Expression IsNot Nothing Then fd.LABELFILENAME = LABELFILENAME.Get(context)
If QUERYVIEWID.Expression IsNot Nothing Then fd.QUERYVIEWID = QUERYVIEWID.Get(context)
' For every Nullable(Of Boolean) argument there are three outcomes. Binding True or False sets
' that value, binding Nothing sets the field to Nothing, and leaving the argument unbound keeps
' the prior value.
If UPDATECONSTITUENTRECORD.Expression IsNot Nothing Then fd.UPDATECONSTITUENTRECORD = UPDATECONSTITUENTRECORD.Get(context)
If CORRESPONDENCECODEID.Expression IsNot Nothing Then fd.CORRESPONDENCECODEID = CORRESPONDENCECODEID.Get(context)
If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
' CREATEOUTPUTIDSET, OUTPUTIDSETNAME and OVERWRITEOUTPUTIDSET are each copied on their own.
' Setting the flag here does not supply a name or an overwrite choice.
If CREATEOUTPUTIDSET.Expression IsNot Nothing Then fd.CREATEOUTPUTIDSET = CREATEOUTPUTIDSET.Get(context)
If OUTPUTIDSETNAME.Expression IsNot Nothing Then fd.OUTPUTIDSETNAME = OUTPUTIDSETNAME.Get(context)
If OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)
If EXCLUDEMAIL.Expression IsNot Nothing Then fd.EXCLUDEMAIL = EXCLUDEMAIL.Get(context)
If EXCLUDEPHONE.Expression IsNot Nothing Then fd.EXCLUDEPHONE = EXCLUDEPHONE.Get(context)
If EXCLUDEEMAIL.Expression IsNot Nothing Then fd.EXCLUDEEMAIL = EXCLUDEEMAIL.Get(context)
' HASNAMEFORMATS is taken only from its own argument. This step never derives it from whether any
' of the format or function IDs below were supplied.
If HASNAMEFORMATS.Expression IsNot Nothing Then fd.HASNAMEFORMATS = HASNAMEFORMATS.Get(context)
' Each addressee, salutation and contact format or function ID is a Nullable(Of Guid) and follows
' the same bound-versus-unbound rule. The ALT variants are assigned independently of their primary
' IDs.
If ADDRESSEEFORMATID.Expression IsNot Nothing Then fd.ADDRESSEEFORMATID = ADDRESSEEFORMATID.Get(context)
If ALTADDRESSEEFORMATID.Expression IsNot Nothing Then fd.ALTADDRESSEEFORMATID = ALTADDRESSEEFORMATID.Get(context)
If ADDRESSEEFUNCTIONID.Expression IsNot Nothing Then fd.ADDRESSEEFUNCTIONID = ADDRESSEEFUNCTIONID.Get(context)
If SALUTATIONFORMATID.Expression IsNot Nothing Then fd.SALUTATIONFORMATID = SALUTATIONFORMATID.Get(context)
If ALTSALUTATIONFORMATID.Expression IsNot Nothing Then fd.ALTSALUTATIONFORMATID = ALTSALUTATIONFORMATID.Get(context)
If SALUTATIONFUNCTIONID.Expression IsNot Nothing Then fd.SALUTATIONFUNCTIONID = SALUTATIONFUNCTIONID.Get(context)
If CONTACTADDRESSEEFORMATID.Expression IsNot Nothing Then fd.CONTACTADDRESSEEFORMATID = CONTACTADDRESSEEFORMATID.Get(context)
If ALTCONTACTADDRESSEEFORMATID.Expression IsNot Nothing Then fd.ALTCONTACTADDRESSEEFORMATID = ALTCONTACTADDRESSEEFORMATID.Get(context)
If CONTACTADDRESSEEFUNCTIONID.Expression IsNot Nothing Then fd.CONTACTADDRESSEEFUNCTIONID = CONTACTADDRESSEEFUNCTIONID.Get(context)
' ORGSALUTATIONCODE is not nullable, so a bound expression always writes an enum value and cannot
' clear the field. No range check is made here. An integer cast to this enum that matches no
' member is passed through to the form as it is.
If ORGSALUTATIONCODE.Expression IsNot Nothing Then fd.ORGSALUTATIONCODE = ORGSALUTATIONCODE.Get(context)
If CONTACTSALUTATIONFORMATID.Expression IsNot Nothing Then fd.CONTACTSALUTATIONFORMATID = CONTACTSALUTATIONFORMATID.Get(context)
If ALTCONTACTSALUTATIONFORMATID.Expression IsNot Nothing Then fd.ALTCONTACTSALUTATIONFORMATID = ALTCONTACTSALUTATIONFORMATID.Get(context)
If CONTACTSALUTATIONFUNCTIONID.Expression IsNot Nothing Then fd.CONTACTSALUTATIONFUNCTIONID = CONTACTSALUTATIONFUNCTIONID.Get(context)
' CONTACTSALUTATIONOPTIONCODE is a non-nullable enum like ORGSALUTATIONCODE. Binding it always
' sets some value, and an unmatched integer is passed through unchecked.
If CONTACTSALUTATIONOPTIONCODE.Expression IsNot Nothing Then fd.CONTACTSALUTATIONOPTIONCODE = CONTACTSALUTATIONOPTIONCODE.Get(context)
If CUSTOMNAME.Expression IsNot Nothing Then fd.CUSTOMNAME = CUSTOMNAME.Get(context)
' Each USE flag and its matching format ID or function ID are assigned separately. Binding a flag
' does not set, require or clear the related ID.
If USEADDRESSEEFORMAT.Expression IsNot Nothing Then fd.USEADDRESSEEFORMAT = USEADDRESSEEFORMAT.Get(context)
If USEADDRESSEESYSTEMFUNCTION.Expression IsNot Nothing Then fd.USEADDRESSEESYSTEMFUNCTION = USEADDRESSEESYSTEMFUNCTION.Get(context)
If USESALUTATIONFORMAT.Expression IsNot Nothing Then fd.USESALUTATIONFORMAT = USESALUTATIONFORMAT.Get(context)
If USESALUTATIONSYSTEMFUNCTION.Expression IsNot Nothing Then fd.USESALUTATIONSYSTEMFUNCTION = USESALUTATIONSYSTEMFUNCTION.Get(context)
If USECONTACTADDRESSEEFORMAT.Expression IsNot Nothing Then fd.USECONTACTADDRESSEEFORMAT = USECONTACTADDRESSEEFORMAT.Get(context)
If USECONTACTADDRESSEESYSTEMFUNCTION.Expression IsNot Nothing Then fd.USECONTACTADDRESSEESYSTEMFUNCTION = USECONTACTADDRESSEESYSTEMFUNCTION.Get(context)
If USECONTACTSALUTATIONFORMAT.Expression IsNot Nothing Then fd.USECONTACTSALUTATIONFORMAT = USECONTACTSALUTATIONFORMAT.Get(context)
' Each form property needs its own line in this method. A new InArgument added to the class
' without a matching line here is accepted in the designer but never reaches the form data.
If USECONTACTSALUTATIONSYSTEMFUNCTION.Expression IsNot Nothing Then fd.USECONTACTSALUTATIONSYSTEMFUNCTION = USECONTACTSALUTATIONSYSTEMFUNCTION.Get(context)
End Sub
End Class
End Namespace
