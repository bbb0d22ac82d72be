' Wraps the Country edit data forms as workflow activities in two variants: one on
' CountryEditFormData, and one on CountryEditForm2Data, which adds validation fields. For each
' variant, a Load activity fetches the record's form data through the web API client. An Assign
' Values activity copies bound workflow arguments onto a form data object. A Save activity is
' typed on the same data class. CountryEditForm combines the first variant's load and value
' assignment in one activity, and every activity of a variant reports the same catalog spec name,
' description and record type.
Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country

Namespace EditForms.Country

''' <summary>
''' Save activity for the first variant; the save behaviour is inherited, and this class supplies
''' only the spec identity strings and the toolbox and designer metadata.
''' </summary>
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
 Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CountryEditForm (Save)"), _
 ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormSaveDesigner))> _
Public NotInheritable Class CountryEditFormSave
    Inherits Workflow.CatalogActivities.EditFormSave(Of CountryEditFormData)

    ''' <summary>
    ''' Creates a new instance.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The name of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' Must match the name returned by CountryEditFormLoad and CountryEditForm; changing
            ' the string in one class alone makes activities of the same variant report different
            ' specs.
            Return "Country Edit Form"
        End Get
    End Property

    ''' <summary>
    ''' The description of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            ' Both variants return this same description, so it does not tell them apart; the spec
            ' name does.
            Return "Edit DataForm Template for Country records"
        End Get
    End Property

    ''' <summary>
    ''' The record type that the catalog spec acts upon.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Country"
        End Get
    End Property

End Class

''' <summary>
''' Load activity for the first variant; its only logic is ExecuteDataFormLoad, which hands the
''' provider and record id to the web API client and returns the form data it gets back.
''' </summary>
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
 Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CountryEditForm (Load)"), _
 ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormLoadDesigner))> _
Public NotInheritable Class CountryEditFormLoad
    Inherits Workflow.CatalogActivities.EditFormLoad(Of CountryEditFormData)

    ''' <summary>
    ''' Creates a new instance.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The data form load operation.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext,
        provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
        recordId As String) As CountryEditFormData

        ' The path starts at Global because, inside namespace EditForms.Country, the bare name
        ' CountryEditForm resolves to the workflow class declared below rather than to the
        ' imported client type that owns LoadData.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country.CountryEditForm.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' The name of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Country Edit Form"
        End Get
    End Property

    ''' <summary>
    ''' The description of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit DataForm Template for Country records"
        End Get
    End Property

    ''' <summary>
    ''' The record type that the catalog spec acts upon.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Country"
        End Get
    End Property

End Class

''' <summary>
''' Exposes one input argument per editable field and writes only the bound ones onto the form data
''' it is given, so a workflow can change some fields and leave the rest as they were.
''' </summary>
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
 Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
                                                "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CountryEditForm (Assign Values)")> _
Public NotInheritable Class CountryEditFormAssignValues
    Inherits Workflow.CatalogActivities.FormDataAssignValues(Of CountryEditFormData)

    ''' <summary>
    ''' Creates a new instance.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Each argument mirrors the form data field of the same name and type; adding a field means
    ''' adding both a property here and its line in AssignValuesToFormData.
    ''' </summary>
    Public Property DESCRIPTION As System.Activities.InArgument(Of String)

    Public Property ABBREVIATION As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' Nullable Guid, so a bound expression that yields Nothing clears the address format reference
    ''' instead of being skipped.
    ''' </summary>
    Public Property COUNTRYADDRESSFORMATID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Nullable Boolean: a bound expression yielding Nothing stores Nothing, not False.
    ''' </summary>
    Public Property INACTIVE As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Assign the activity input values to the form data.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CountryEditFormData)
        ' An argument whose Expression is Nothing was not bound in the workflow and is skipped;
        ' binding DESCRIPTION but not ABBREVIATION changes the description and keeps whatever
        ' abbreviation fd already held.
        If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
        If Me.ABBREVIATION.Expression IsNot Nothing Then fd.ABBREVIATION = Me.ABBREVIATION.Get(context)
        If Me.COUNTRYADDRESSFORMATID.Expression IsNot Nothing Then fd.COUNTRYADDRESSFORMATID = Me.COUNTRYADDRESSFORMATID.Get(context)
        ' For example, INACTIVE bound to True sets fd.INACTIVE to True, while an unbound INACTIVE
        ' leaves fd.INACTIVE as it was, whether True, False or Nothing.
        If Me.INACTIVE.Expression IsNot Nothing Then fd.INACTIVE = Me.INACTIVE.Get(context)
    End Sub

End Class

''' <summary>
''' Combines the first variant's load with the same per-field assignment that
''' CountryEditFormAssignValues performs, so the argument properties and assignment lines of the two
''' classes have to be kept in step.
''' </summary>
<ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormDesigner)), _
 CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
 Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CountryEditForm")> _
Public NotInheritable Class CountryEditForm
    Inherits Workflow.CatalogActivities.EditForm(Of CountryEditFormData)

    ''' <summary>
    ''' Creates a new instance.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Property DESCRIPTION As System.Activities.InArgument(Of String)

    Public Property ABBREVIATION As System.Activities.InArgument(Of String)

    Public Property COUNTRYADDRESSFORMATID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property INACTIVE As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Assign the activity input values to the form data.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CountryEditFormData)
        ' Same bound-only rule as in CountryEditFormAssignValues: unbound arguments leave the
        ' matching fields of fd untouched.
        If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
        If Me.ABBREVIATION.Expression IsNot Nothing Then fd.ABBREVIATION = Me.ABBREVIATION.Get(context)
        If Me.COUNTRYADDRESSFORMATID.Expression IsNot Nothing Then fd.COUNTRYADDRESSFORMATID = Me.COUNTRYADDRESSFORMATID.Get(context)
        If Me.INACTIVE.Expression IsNot Nothing Then fd.INACTIVE = Me.INACTIVE.Get(context)
    End Sub

    ''' <summary>
    ''' The data form load operation.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext,
        provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
        recordId As String) As CountryEditFormData

        ' Inside this class the bare name CountryEditForm means the class itself, so the client's
        ' LoadData is reached only through the Global path.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country.CountryEditForm.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' The name of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Country Edit Form"
        End Get
    End Property

    ''' <summary>
    ''' The description of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit DataForm Template for Country records"
        End Get
    End Property

    ''' <summary>
    ''' The record type that the catalog spec acts upon.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Country"
        End Get
    End Property

End Class

''' <summary>
''' Save activity for the second variant, typed on CountryEditForm2Data instead of
''' CountryEditFormData.
''' </summary>
<ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormSaveDesigner)), _
 CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
 Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CountryEditForm2 (Save)")> _
Public NotInheritable Class CountryEditForm2Save
    Inherits Workflow.CatalogActivities.EditFormSave(Of CountryEditForm2Data)

    ''' <summary>
    ''' Creates a new instance.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The name of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' The trailing 2 is what separates this spec name from the first variant's; the
            ' description and record type strings are identical across both variants.
            Return "Country Edit Form 2"
        End Get
    End Property

    ''' <summary>
    ''' The description of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit DataForm Template for Country records"
        End Get
    End Property

    ''' <summary>
    ''' The record type that the catalog spec acts upon.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Country"
        End Get
    End Property

End Class

''' <summary>
''' Load activity for the second variant, built the same way as CountryEditFormLoad but typed on
''' CountryEditForm2Data.
''' </summary>
<ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormLoadDesigner)), _
 CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
 Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CountryEditForm2 (Load)")> _
Public NotInheritable Class CountryEditForm2Load
    Inherits Workflow.CatalogActivities.EditFormLoad(Of CountryEditForm2Data)

    ''' <summary>
    ''' Creates a new instance.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The data form load operation.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext,
        provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
        recordId As String) As CountryEditForm2Data

        ' Calls the client's CountryEditForm2.LoadData, whose result is CountryEditForm2Data; the
        ' first variant's LoadData returns CountryEditFormData, the other data class.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country.CountryEditForm2.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' The name of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Country Edit Form 2"
        End Get
    End Property

    ''' <summary>
    ''' The description of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit DataForm Template for Country records"
        End Get
    End Property

    ''' <summary>
    ''' The record type that the catalog spec acts upon.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Country"
        End Get
    End Property

End Class

''' <summary>
''' Holds the first variant's four arguments plus ALLOWVALIDATION and VALIDATIONCOUNTRYCODE, applied
''' with the same bound-only rule.
''' </summary>
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
 Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
                                                "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CountryEditForm2 (Assign Values)")> _
Public NotInheritable Class CountryEditForm2AssignValues
    Inherits Workflow.CatalogActivities.FormDataAssignValues(Of CountryEditForm2Data)

    ''' <summary>
    ''' Creates a new instance.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Property DESCRIPTION As System.Activities.InArgument(Of String)

    Public Property ABBREVIATION As System.Activities.InArgument(Of String)

    Public Property COUNTRYADDRESSFORMATID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property INACTIVE As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Nullable Boolean, like INACTIVE, so Nothing is a storable value once the argument is bound.
    ''' </summary>
    Public Property ALLOWVALIDATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Typed on VALIDATIONCOUNTRYCODEVALUES nested in CountryEditForm2Data, so a bound expression
    ''' must produce that type rather than a plain code string.
    ''' </summary>
    Public Property VALIDATIONCOUNTRYCODE As System.Activities.InArgument(Of CountryEditForm2Data.VALIDATIONCOUNTRYCODEVALUES)

    ''' <summary>
    ''' Assign the activity input values to the form data.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CountryEditForm2Data)
        ' Each of the six lines handles one field on its own and none reads another field, so any
        ' subset of the arguments can be bound.
        If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
        If Me.ABBREVIATION.Expression IsNot Nothing Then fd.ABBREVIATION = Me.ABBREVIATION.Get(context)
        If Me.COUNTRYADDRESSFORMATID.Expression IsNot Nothing Then fd.COUNTRYADDRESSFORMATID = Me.COUNTRYADDRESSFORMATID.Get(context)
        If Me.INACTIVE.Expression IsNot Nothing Then fd.INACTIVE = Me.INACTIVE.Get(context)
        ' When ALLOWVALIDATION is bound to an expression yielding Nothing, fd.ALLOWVALIDATION
        ' becomes Nothing; only an unbound argument leaves it unchanged.
        If Me.ALLOWVALIDATION.Expression IsNot Nothing Then fd.ALLOWVALIDATION = Me.ALLOWVALIDATION.Get(context)
        If Me.VALIDATIONCOUNTRYCODE.Expression IsNot Nothing Then fd.VALIDATIONCOUNTRYCODE = Me.VALIDATIONCOUNTRYCODE.Get(context)
    End Sub

End Class

End Namespace
