' Edits the criteria used to match constituent records automatically. A load step fetches the
' current settings for a record ID through the web service client. An assign step then copies
' workflow-bound argument values onto that form data. The two overrides keep no state of their
' own; each works only on the form data instance it is handed or returns. An argument left without
' an expression leaves its loaded field untouched, so a workflow only needs to bind the criteria
' it wants to change.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports EDF = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings

Namespace EditForms.ConstituentDuplicateSearchSettings

''' <summary>
''' This dataform template is used to edit auto match criteria
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AutoMatchConfigurationEditDataForm")> _
<Designer(GetType(EditFormDesigner))> _
Public NotInheritable Class AutoMatchConfigurationEditDataForm
    Inherits EditForm(Of EDF.AutoMatchConfigurationEditDataFormData)

    ''' <summary>
    ''' The transaction type is written to the form data as a string; unlike most inputs here, it is
    ''' not a Boolean flag.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property TRANSACTIONTYPE As InArgument(Of String)
    ''' <summary>
    ''' Each Boolean? argument maps to the form data field of the same name. The nullable type lets
    ''' a bound expression supply Nothing as well as True or False.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property EMAIL As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property LASTNAMEORORG As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property FIRSTNAME As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property MAIDENNAME As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property MIDDLENAME As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property ADDRESS As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property CITY As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property COUNTRY As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property COUNTY As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property [STATE] As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property ZIP As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property ANYPHONE As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property BIRTHDATE As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property GENDER As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property LOOKUP_ID As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property INACTIVE As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property DECEASED As InArgument(Of Boolean?)
    ''' <summary>
    ''' This argument is typed with the enumeration nested in the form data class, so the bound
    ''' value passes straight into the field with no conversion.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property LEFTPOSTCODECOUNT As InArgument(Of EDF.AutoMatchConfigurationEditDataFormData.LEFTPOSTCODECOUNTVALUES)
    ''' <summary>
    ''' Same enumeration pattern as LEFTPOSTCODECOUNT, using the threshold enumeration from the form
    ''' data class.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property OVERALLMATCHTHRESHOLD As InArgument(Of EDF.AutoMatchConfigurationEditDataFormData.OVERALLMATCHTHRESHOLDVALUES)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property TITLE As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property INCLUDENICKNAME As InArgument(Of Boolean?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property INCLUDEALIAS As InArgument(Of Boolean?)

    ''' <summary>
    ''' Copies bound argument values onto the form data in place. The test is on Expression rather
    ''' than on the evaluated value. An argument with no expression is skipped, while a bound
    ''' expression that evaluates to Nothing still overwrites the field with Nothing.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As EDF.AutoMatchConfigurationEditDataFormData)
        ' A scratch variable that is reused to hold each argument's expression in turn.
        Dim a As Activity

        a = TRANSACTIONTYPE.Expression
        If (a IsNot Nothing) Then fd.TRANSACTIONTYPE = TRANSACTIONTYPE.Get(context)

        a = EMAIL.Expression
        ' For example, if only EMAIL is bound, to an expression returning True, fd.EMAIL becomes
        ' True. Every other field, such as fd.CITY, keeps whatever value it held when fd was
        ' passed in.
        If (a IsNot Nothing) Then fd.EMAIL = EMAIL.Get(context)

        a = LASTNAMEORORG.Expression
        If (a IsNot Nothing) Then fd.LASTNAMEORORG = LASTNAMEORORG.Get(context)

        a = FIRSTNAME.Expression
        If (a IsNot Nothing) Then fd.FIRSTNAME = FIRSTNAME.Get(context)

        a = MAIDENNAME.Expression
        If (a IsNot Nothing) Then fd.MAIDENNAME = MAIDENNAME.Get(context)

        a = MIDDLENAME.Expression
        If (a IsNot Nothing) Then fd.MIDDLENAME = MIDDLENAME.Get(context)

        a = ADDRESS.Expression
        If (a IsNot Nothing) Then fd.ADDRESS = ADDRESS.Get(context)

        a = CITY.Expression
        If (a IsNot Nothing) Then fd.CITY = CITY.Get(context)

        a = COUNTRY.Expression
        If (a IsNot Nothing) Then fd.COUNTRY = COUNTRY.Get(context)

        a = COUNTY.Expression
        If (a IsNot Nothing) Then fd.COUNTY = COUNTY.Get(context)

        a = [STATE].Expression
        If (a IsNot Nothing) Then fd.STATE = [STATE].Get(context)

        a = ZIP.Expression
        If (a IsNot Nothing) Then fd.ZIP = ZIP.Get(context)

        a = ANYPHONE.Expression
        If (a IsNot Nothing) Then fd.ANYPHONE = ANYPHONE.Get(context)

        a = BIRTHDATE.Expression
        If (a IsNot Nothing) Then fd.BIRTHDATE = BIRTHDATE.Get(context)

        a = GENDER.Expression
        If (a IsNot Nothing) Then fd.GENDER = GENDER.Get(context)

        a = LOOKUP_ID.Expression
        If (a IsNot Nothing) Then fd.LOOKUP_ID = LOOKUP_ID.Get(context)

        a = INACTIVE.Expression
        If (a IsNot Nothing) Then fd.INACTIVE = INACTIVE.Get(context)

        a = DECEASED.Expression
        If (a IsNot Nothing) Then fd.DECEASED = DECEASED.Get(context)

        a = LEFTPOSTCODECOUNT.Expression
        ' The enumeration-typed assignments follow the same rule: an unbound argument keeps the
        ' loaded enumeration value.
        If (a IsNot Nothing) Then fd.LEFTPOSTCODECOUNT = LEFTPOSTCODECOUNT.Get(context)

        a = OVERALLMATCHTHRESHOLD.Expression
        If (a IsNot Nothing) Then fd.OVERALLMATCHTHRESHOLD = OVERALLMATCHTHRESHOLD.Get(context)

        a = TITLE.Expression
        If (a IsNot Nothing) Then fd.TITLE = TITLE.Get(context)

        a = INCLUDENICKNAME.Expression
        If (a IsNot Nothing) Then fd.INCLUDENICKNAME = INCLUDENICKNAME.Get(context)

        a = INCLUDEALIAS.Expression
        If (a IsNot Nothing) Then fd.INCLUDEALIAS = INCLUDEALIAS.Get(context)

    End Sub

    ''' <summary>
    ''' Fetches the current settings for recordId by passing the given provider to the client's
    ''' static LoadData. The result is returned as is, with no defaults filled in, and context is
    ''' not used.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As EDF.AutoMatchConfigurationEditDataFormData
        Dim fd As EDF.AutoMatchConfigurationEditDataFormData
        fd = EDF.AutoMatchConfigurationEditDataForm.LoadData(provider, recordId)
        Return fd
    End Function

    ''' <summary>
    ''' The name, description and record type that describe this form are constant strings and hold
    ''' no state.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Auto Match Configuration Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to edit auto match criteria"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Duplicate Search Settings"
        End Get
    End Property

End Class

End Namespace
