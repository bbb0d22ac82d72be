' Exposes an individual biographical edit form as two workflow activities that fill a shared form
' data type from bound workflow arguments. IndividualBiographicalEditForm3 adds a load step that
' reads the record's form data through the web API client's LoadData.
' IndividualBiographicalEditForm3AssignValues only copies the argument values onto a form data
' object. Both classes declare the same seventeen arguments and the same copy routine, so adding
' or renaming a field means editing both lists and both routines. A field is overwritten only when
' its argument is bound, which lets a workflow change a few fields and leave the rest alone.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent

Namespace EditForms.Constituent

    ''' <summary>
    ''' Edit activity with designer and toolbox metadata. Its seventeen arguments match the writable
    ''' fields of IndividualBiographicalEditForm3Data one to one, name for name.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
            "IndividualBiographicalEditForm3")> _
    Public NotInheritable Class IndividualBiographicalEditForm3
        Inherits EditForm(Of IndividualBiographicalEditForm3Data)

        ''' <summary>
        ''' Each argument is optional. Leaving it unbound leaves the matching field as it is,
        ''' whereas binding it to an expression that yields Nothing writes Nothing into the field.
        ''' </summary>
        Public Property LASTNAME As InArgument(Of String)
        Public Property FIRSTNAME As InArgument(Of String)
        Public Property MIDDLENAME As InArgument(Of String)
        Public Property MAIDENNAME As InArgument(Of String)
        Public Property NICKNAME As InArgument(Of String)
        ''' <summary>
        ''' The code-table fields are nullable Guids, so a bound Nothing clears the selection
        ''' instead of being skipped.
        ''' </summary>
        Public Property TITLECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' GENDERCODE uses the enumeration nested in the form data type and is not nullable, so a
        ''' bound argument cannot clear it to Nothing.
        ''' </summary>
        Public Property GENDERCODE As InArgument(Of IndividualBiographicalEditForm3Data.GENDERCODEVALUES)
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)
        Public Property GIVESANONYMOUSLY As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' PICTURE, PICTURETHUMBNAIL and PICTURECHANGED are copied independently. Binding a new
        ''' picture neither sets PICTURECHANGED nor fills the thumbnail, so a workflow has to bind
        ''' those itself when it needs them.
        ''' </summary>
        Public Property PICTURE As InArgument(Of Byte())
        Public Property PICTURETHUMBNAIL As InArgument(Of Byte())
        Public Property PICTURECHANGED As InArgument(Of System.Nullable(Of Boolean))
        Public Property WEBADDRESS As InArgument(Of String)
        Public Property MARITALSTATUSCODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property TITLE2CODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SUFFIX2CODEID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' Evaluates each bound argument in the current activity context and copies its value into
        ''' the matching field of fd, in declaration order, skipping unbound arguments. For example,
        ''' with only LASTNAME bound to "Smith" and FIRSTNAME unbound, fd.LASTNAME becomes "Smith"
        ''' and fd.FIRSTNAME keeps its earlier value. Each check must stay paired with its own
        ''' argument, because a mismatched name would copy one field's value into another.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As IndividualBiographicalEditForm3Data)
            If Me.LASTNAME.Expression IsNot Nothing Then
                fd.LASTNAME = Me.LASTNAME.Get(context)
            End If
            If Me.FIRSTNAME.Expression IsNot Nothing Then
                fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            End If
            If Me.MIDDLENAME.Expression IsNot Nothing Then
                fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            End If
            If Me.MAIDENNAME.Expression IsNot Nothing Then
                fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
            End If
            If Me.NICKNAME.Expression IsNot Nothing Then
                fd.NICKNAME = Me.NICKNAME.Get(context)
            End If
            If Me.TITLECODEID.Expression IsNot Nothing Then
                fd.TITLECODEID = Me.TITLECODEID.Get(context)
            End If
            If Me.SUFFIXCODEID.Expression IsNot Nothing Then
                fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            End If
            If Me.GENDERCODE.Expression IsNot Nothing Then
                fd.GENDERCODE = Me.GENDERCODE.Get(context)
            End If
            If Me.BIRTHDATE.Expression IsNot Nothing Then
                fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            End If
            If Me.GIVESANONYMOUSLY.Expression IsNot Nothing Then
                fd.GIVESANONYMOUSLY = Me.GIVESANONYMOUSLY.Get(context)
            End If
            If Me.PICTURE.Expression IsNot Nothing Then
                fd.PICTURE = Me.PICTURE.Get(context)
            End If
            If Me.PICTURETHUMBNAIL.Expression IsNot Nothing Then
                fd.PICTURETHUMBNAIL = Me.PICTURETHUMBNAIL.Get(context)
            End If
            If Me.PICTURECHANGED.Expression IsNot Nothing Then
                fd.PICTURECHANGED = Me.PICTURECHANGED.Get(context)
            End If
            If Me.WEBADDRESS.Expression IsNot Nothing Then
                fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
            End If
            If Me.MARITALSTATUSCODEID.Expression IsNot Nothing Then
                fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
            End If
            If Me.TITLE2CODEID.Expression IsNot Nothing Then
                fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
            End If
            If Me.SUFFIX2CODEID.Expression IsNot Nothing Then
                fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
            End If
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual Biographical Edit Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to edit biographical information for an individual."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

        ''' <summary>
        ''' Fetches the form data for recordId by passing the provider and id straight to the
        ''' client's LoadData. No checks are added here, so an empty or unknown id is left entirely
        ''' to LoadData.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualBiographicalEditForm3Data
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualBiographicalEditForm3.LoadData(provider, recordId)
        End Function
    End Class

    ''' <summary>
    ''' Assign-only counterpart that declares no load step or spec metadata here and only runs the
    ''' copy routine on the form data object it is given. Its argument list and routine duplicate
    ''' the edit activity's and must be kept in step with them.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
            "IndividualBiographicalEditForm3 (Assign Values)")> _
    Public NotInheritable Class IndividualBiographicalEditForm3AssignValues
        Inherits FormDataAssignValues(Of IndividualBiographicalEditForm3Data)

        ''' <summary>
        ''' Performs the same bound-only copy as the edit activity. For example, binding
        ''' GIVESANONYMOUSLY to True and nothing else changes only that flag on fd.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As IndividualBiographicalEditForm3Data)
            If Me.LASTNAME.Expression IsNot Nothing Then
                fd.LASTNAME = Me.LASTNAME.Get(context)
            End If
            If Me.FIRSTNAME.Expression IsNot Nothing Then
                fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            End If
            If Me.MIDDLENAME.Expression IsNot Nothing Then
                fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            End If
            If Me.MAIDENNAME.Expression IsNot Nothing Then
                fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
            End If
            If Me.NICKNAME.Expression IsNot Nothing Then
                fd.NICKNAME = Me.NICKNAME.Get(context)
            End If
            If Me.TITLECODEID.Expression IsNot Nothing Then
                fd.TITLECODEID = Me.TITLECODEID.Get(context)
            End If
            If Me.SUFFIXCODEID.Expression IsNot Nothing Then
                fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            End If
            If Me.GENDERCODE.Expression IsNot Nothing Then
                fd.GENDERCODE = Me.GENDERCODE.Get(context)
            End If
            If Me.BIRTHDATE.Expression IsNot Nothing Then
                fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            End If
            If Me.GIVESANONYMOUSLY.Expression IsNot Nothing Then
                fd.GIVESANONYMOUSLY = Me.GIVESANONYMOUSLY.Get(context)
            End If
            If Me.PICTURE.Expression IsNot Nothing Then
                fd.PICTURE = Me.PICTURE.Get(context)
            End If
            If Me.PICTURETHUMBNAIL.Expression IsNot Nothing Then
                fd.PICTURETHUMBNAIL = Me.PICTURETHUMBNAIL.Get(context)
            End If
            If Me.PICTURECHANGED.Expression IsNot Nothing Then
                fd.PICTURECHANGED = Me.PICTURECHANGED.Get(context)
            End If
            If Me.WEBADDRESS.Expression IsNot Nothing Then
                fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
            End If
            If Me.MARITALSTATUSCODEID.Expression IsNot Nothing Then
                fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
            End If
            If Me.TITLE2CODEID.Expression IsNot Nothing Then
                fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
            End If
            If Me.SUFFIX2CODEID.Expression IsNot Nothing Then
                fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' These arguments are declared after the routine but match the edit activity's arguments
        ''' in name and type. Keeping them identical lets a binding written for one activity work
        ''' unchanged on the other.
        ''' </summary>
        Public Property LASTNAME As InArgument(Of String)
        Public Property FIRSTNAME As InArgument(Of String)
        Public Property MIDDLENAME As InArgument(Of String)
        Public Property MAIDENNAME As InArgument(Of String)
        Public Property NICKNAME As InArgument(Of String)
        Public Property TITLECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property GENDERCODE As InArgument(Of IndividualBiographicalEditForm3Data.GENDERCODEVALUES)
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)
        Public Property GIVESANONYMOUSLY As InArgument(Of System.Nullable(Of Boolean))
        Public Property PICTURE As InArgument(Of Byte())
        Public Property PICTURETHUMBNAIL As InArgument(Of Byte())
        Public Property PICTURECHANGED As InArgument(Of System.Nullable(Of Boolean))
        Public Property WEBADDRESS As InArgument(Of String)
        Public Property MARITALSTATUSCODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property TITLE2CODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SUFFIX2CODEID As InArgument(Of System.Nullable(Of System.Guid))

    End Class

End Namespace
