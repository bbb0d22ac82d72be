' Wraps a constituent duplicate search parameter edit form as a workflow activity. Each search
' setting is exposed as an optional input argument. ExecuteDataFormLoad fetches the record's
' current form data through the catalog Web API client for a given record ID.
' AssignValuesToFormData then overwrites only the fields whose arguments are bound in the
' workflow, so unbound fields keep whatever the form data object already holds. The base EditForm
' class decides when these two overrides run and what is done with the resulting form data.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchProcess
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentDuplicateSearchProcess
    ''' <summary>
    ''' The attributes mark the class as generated, give it a toolbox icon and caption, and attach
    ''' the edit form designer. The class is sealed, so new behaviour belongs in the base class or a
    ''' separate activity.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDuplicateSearchProcessEditForm")> _
    <Global.System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class ConstituentDuplicateSearchProcessEditForm
        Inherits EditForm(Of ConstituentDuplicateSearchProcessEditFormData)

        ''' <summary>
        ''' Argument names and types mirror the fields of the form data one to one. The choice-type
        ''' settings use the enum types nested in the form data class, so a workflow must supply an
        ''' enum member rather than a raw code.
        ''' </summary>
        Public Property OPTIONCODE As System.Activities.InArgument(Of ConstituentDuplicateSearchProcessEditFormData.OPTIONCODEVALUES)
        ''' <summary>
        ''' Nullable types let a bound expression deliberately clear a field. That is distinct from
        ''' leaving the argument unbound, which does not touch the field.
        ''' </summary>
        Public Property IDSETREGISTERID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property ISEXHAUSTIVE As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property CHECKPHONE As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property CHECKEMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property NAMEMATCHTHRESHOLD As System.Activities.InArgument(Of ConstituentDuplicateSearchProcessEditFormData.NAMEMATCHTHRESHOLDVALUES)
        Public Property ADDRESSMATCHTHRESHOLD As System.Activities.InArgument(Of ConstituentDuplicateSearchProcessEditFormData.ADDRESSMATCHTHRESHOLDVALUES)
        Public Property OVERALLMATCHTHRESHOLD As System.Activities.InArgument(Of ConstituentDuplicateSearchProcessEditFormData.OVERALLMATCHTHRESHOLDVALUES)
        Public Property CHECKSTATE As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property CHECKPOSTCODE As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' This setting is typed as an enum from the form data, not as an integer, so only the
        ''' listed values can be passed.
        ''' </summary>
        Public Property LEFTPOSTCODECOUNT As System.Activities.InArgument(Of ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES)
        Public Property CHECKCOUNTRY As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property CHECKBIRTHDATE As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property CHECKGENDER As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property CHECKMIDDLENAME As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property CHECKMAIDENNAME As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property INCLUDEINACTIVE As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property INCLUDEDECEASED As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property INCLUDEGROUPS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property INCLUDEORGANIZATIONS As System.Activities.InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Each field is guarded by its own Expression check, so the copies are independent and
        ''' their order does not matter. A new setting needs a property above and a matching guarded
        ''' block here, otherwise its value is silently ignored.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentDuplicateSearchProcessEditFormData)
            ' For example, if only CHECKEMAIL is bound to True, fd.CHECKEMAIL becomes True and
            ' every other field keeps its loaded value. If ISEXHAUSTIVE is bound to an expression
            ' yielding Nothing, fd.ISEXHAUSTIVE is set to Nothing.
            If (Not OPTIONCODE.Expression Is Nothing) Then
                fd.OPTIONCODE = OPTIONCODE.Get(context)
            End If
            If (Not IDSETREGISTERID.Expression Is Nothing) Then
                fd.IDSETREGISTERID = IDSETREGISTERID.Get(context)
            End If
            If (Not ISEXHAUSTIVE.Expression Is Nothing) Then
                fd.ISEXHAUSTIVE = ISEXHAUSTIVE.Get(context)
            End If
            If (Not CHECKPHONE.Expression Is Nothing) Then
                fd.CHECKPHONE = CHECKPHONE.Get(context)
            End If
            If (Not CHECKEMAIL.Expression Is Nothing) Then
                fd.CHECKEMAIL = CHECKEMAIL.Get(context)
            End If
            If (Not NAMEMATCHTHRESHOLD.Expression Is Nothing) Then
                fd.NAMEMATCHTHRESHOLD = NAMEMATCHTHRESHOLD.Get(context)
            End If
            If (Not ADDRESSMATCHTHRESHOLD.Expression Is Nothing) Then
                fd.ADDRESSMATCHTHRESHOLD = ADDRESSMATCHTHRESHOLD.Get(context)
            End If
            If (Not OVERALLMATCHTHRESHOLD.Expression Is Nothing) Then
                fd.OVERALLMATCHTHRESHOLD = OVERALLMATCHTHRESHOLD.Get(context)
            End If
            If (Not CHECKSTATE.Expression Is Nothing) Then
                fd.CHECKSTATE = CHECKSTATE.Get(context)
            End If
            If (Not CHECKPOSTCODE.Expression Is Nothing) Then
                fd.CHECKPOSTCODE = CHECKPOSTCODE.Get(context)
            End If
            If (Not LEFTPOSTCODECOUNT.Expression Is Nothing) Then
                fd.LEFTPOSTCODECOUNT = LEFTPOSTCODECOUNT.Get(context)
            End If
            If (Not CHECKCOUNTRY.Expression Is Nothing) Then
                fd.CHECKCOUNTRY = CHECKCOUNTRY.Get(context)
            End If
            If (Not CHECKBIRTHDATE.Expression Is Nothing) Then
                fd.CHECKBIRTHDATE = CHECKBIRTHDATE.Get(context)
            End If
            If (Not CHECKGENDER.Expression Is Nothing) Then
                fd.CHECKGENDER = CHECKGENDER.Get(context)
            End If
            If (Not CHECKMIDDLENAME.Expression Is Nothing) Then
                fd.CHECKMIDDLENAME = CHECKMIDDLENAME.Get(context)
            End If
            If (Not CHECKMAIDENNAME.Expression Is Nothing) Then
                fd.CHECKMAIDENNAME = CHECKMAIDENNAME.Get(context)
            End If
            If (Not INCLUDEINACTIVE.Expression Is Nothing) Then
                fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
            End If
            If (Not INCLUDEDECEASED.Expression Is Nothing) Then
                fd.INCLUDEDECEASED = INCLUDEDECEASED.Get(context)
            End If
            If (Not INCLUDEGROUPS.Expression Is Nothing) Then
                fd.INCLUDEGROUPS = INCLUDEGROUPS.Get(context)
            End If
            If (Not INCLUDEORGANIZATIONS.Expression Is Nothing) Then
                fd.INCLUDEORGANIZATIONS = INCLUDEORGANIZATIONS.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Delegates entirely to the static LoadData of the client-side form class with the same
        ''' name, passing the provider and record ID unchanged. The fully qualified Global path is
        ''' needed because that class and this one share a simple name.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentDuplicateSearchProcessEditFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchProcess.ConstituentDuplicateSearchProcessEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The three catalog spec properties return fixed literals that describe the underlying
        ''' catalog form to the activity framework. They do not depend on any argument or record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Duplicate Search Process Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Form for editing a constituent duplicate search parameter set."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Duplicate Search Process"
            End Get
        End Property
    End Class
End Namespace
