' Fills the data object of a constituent duplicate-search process edit form from workflow
' arguments. Each public property is an InArgument that mirrors one field of
' ConstituentDuplicateSearchProcessEditFormData and has the same type: a nullable Boolean, a
' nullable Guid or an enumeration nested in the form data type. AssignValuesToFormData overrides
' the FormDataAssignValues base. It evaluates every argument that has an expression bound, in the
' given CodeActivityContext, and writes the result onto the matching form field. Arguments left
' unbound are skipped, so the form data keeps whatever it held for them.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchProcess
Imports System.Activities

Namespace EditForms.ConstituentDuplicateSearchProcess

''' <summary>
''' The toolbox attribute pairs an embedded image resource name with the display label for this
''' activity. SuppressMessage turns off code-analysis rule CA1812 for this class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
        Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentDuplicateSearchProcessEditForm (Assign Values)"), _
        System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812")> _
Public NotInheritable Class ConstituentDuplicateSearchProcessEditFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentDuplicateSearchProcessEditFormData)

    ''' <summary>
    ''' The option code is typed as the enumeration nested in the form data type, so a bound
    ''' expression must produce a member of that enumeration.
    ''' </summary>
    Public Property OPTIONCODE() As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchProcess.ConstituentDuplicateSearchProcessEditFormData.OPTIONCODEVALUES)

    ''' <summary>
    ''' The register ID is nullable, so a bound expression may yield Nothing as well as a Guid.
    ''' </summary>
    Public Property IDSETREGISTERID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ISEXHAUSTIVE() As InArgument(Of System.Nullable(Of Boolean))

    Public Property CHECKPHONE() As InArgument(Of System.Nullable(Of Boolean))

    Public Property CHECKEMAIL() As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' The name, address and overall match thresholds, like the left postcode count further down,
    ''' are nested enumerations rather than plain numbers. A workflow therefore picks a named level
    ''' instead of passing a raw value.
    ''' </summary>
    Public Property NAMEMATCHTHRESHOLD() As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchProcess.ConstituentDuplicateSearchProcessEditFormData.NAMEMATCHTHRESHOLDVALUES)

    Public Property ADDRESSMATCHTHRESHOLD() As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchProcess.ConstituentDuplicateSearchProcessEditFormData.ADDRESSMATCHTHRESHOLDVALUES)

    Public Property OVERALLMATCHTHRESHOLD() As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchProcess.ConstituentDuplicateSearchProcessEditFormData.OVERALLMATCHTHRESHOLDVALUES)

    Public Property CHECKSTATE() As InArgument(Of System.Nullable(Of Boolean))

    Public Property CHECKPOSTCODE() As InArgument(Of System.Nullable(Of Boolean))

    Public Property LEFTPOSTCODECOUNT() As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchProcess.ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES)

    Public Property CHECKCOUNTRY() As InArgument(Of System.Nullable(Of Boolean))

    Public Property CHECKBIRTHDATE() As InArgument(Of System.Nullable(Of Boolean))

    Public Property CHECKGENDER() As InArgument(Of System.Nullable(Of Boolean))

    Public Property CHECKMIDDLENAME() As InArgument(Of System.Nullable(Of Boolean))

    Public Property CHECKMAIDENNAME() As InArgument(Of System.Nullable(Of Boolean))

    Public Property INCLUDEINACTIVE() As InArgument(Of System.Nullable(Of Boolean))

    Public Property INCLUDEDECEASED() As InArgument(Of System.Nullable(Of Boolean))

    Public Property INCLUDEGROUPS() As InArgument(Of System.Nullable(Of Boolean))

    Public Property INCLUDEORGANIZATIONS() As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Every field is guarded by a check that its argument has an expression bound, and only then
    ''' is the argument's value read from the context. For example, if only CHECKPHONE is bound and
    ''' it evaluates to True, fd.CHECKPHONE becomes True and the other nineteen fields keep the
    ''' values fd already had.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentDuplicateSearchProcessEditFormData)

      If ((Me.OPTIONCODE.Expression Is Nothing) = False) Then fd.OPTIONCODE = Me.OPTIONCODE.Get(context)
      ' An unbound argument and a bound expression that yields Nothing are different cases. The
      ' first leaves the field untouched. The second assigns Nothing and clears any earlier value.
      If ((Me.IDSETREGISTERID.Expression Is Nothing) = False) Then fd.IDSETREGISTERID = Me.IDSETREGISTERID.Get(context)
      If ((Me.ISEXHAUSTIVE.Expression Is Nothing) = False) Then fd.ISEXHAUSTIVE = Me.ISEXHAUSTIVE.Get(context)
      If ((Me.CHECKPHONE.Expression Is Nothing) = False) Then fd.CHECKPHONE = Me.CHECKPHONE.Get(context)
      If ((Me.CHECKEMAIL.Expression Is Nothing) = False) Then fd.CHECKEMAIL = Me.CHECKEMAIL.Get(context)
      If ((Me.NAMEMATCHTHRESHOLD.Expression Is Nothing) = False) Then fd.NAMEMATCHTHRESHOLD = Me.NAMEMATCHTHRESHOLD.Get(context)
      If ((Me.ADDRESSMATCHTHRESHOLD.Expression Is Nothing) = False) Then fd.ADDRESSMATCHTHRESHOLD = Me.ADDRESSMATCHTHRESHOLD.Get(context)
      If ((Me.OVERALLMATCHTHRESHOLD.Expression Is Nothing) = False) Then fd.OVERALLMATCHTHRESHOLD = Me.OVERALLMATCHTHRESHOLD.Get(context)
      If ((Me.CHECKSTATE.Expression Is Nothing) = False) Then fd.CHECKSTATE = Me.CHECKSTATE.Get(context)
      If ((Me.CHECKPOSTCODE.Expression Is Nothing) = False) Then fd.CHECKPOSTCODE = Me.CHECKPOSTCODE.Get(context)
      If ((Me.LEFTPOSTCODECOUNT.Expression Is Nothing) = False) Then fd.LEFTPOSTCODECOUNT = Me.LEFTPOSTCODECOUNT.Get(context)
      If ((Me.CHECKCOUNTRY.Expression Is Nothing) = False) Then fd.CHECKCOUNTRY = Me.CHECKCOUNTRY.Get(context)
      If ((Me.CHECKBIRTHDATE.Expression Is Nothing) = False) Then fd.CHECKBIRTHDATE = Me.CHECKBIRTHDATE.Get(context)
      If ((Me.CHECKGENDER.Expression Is Nothing) = False) Then fd.CHECKGENDER = Me.CHECKGENDER.Get(context)
      If ((Me.CHECKMIDDLENAME.Expression Is Nothing) = False) Then fd.CHECKMIDDLENAME = Me.CHECKMIDDLENAME.Get(context)
      If ((Me.CHECKMAIDENNAME.Expression Is Nothing) = False) Then fd.CHECKMAIDENNAME = Me.CHECKMAIDENNAME.Get(context)
      If ((Me.INCLUDEINACTIVE.Expression Is Nothing) = False) Then fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
      If ((Me.INCLUDEDECEASED.Expression Is Nothing) = False) Then fd.INCLUDEDECEASED = Me.INCLUDEDECEASED.Get(context)
      If ((Me.INCLUDEGROUPS.Expression Is Nothing) = False) Then fd.INCLUDEGROUPS = Me.INCLUDEGROUPS.Get(context)
      ' Each assignment writes only its own field and reads only its own argument, so the order of
      ' these twenty statements does not change the result.
      If ((Me.INCLUDEORGANIZATIONS.Expression Is Nothing) = False) Then fd.INCLUDEORGANIZATIONS = Me.INCLUDEORGANIZATIONS.Get(context)

      Dim q1 As Nullable(Of System.Guid)
      Dim q2 As Nullable(Of Boolean)
    End Sub

End Class

End Namespace
