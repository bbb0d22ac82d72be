' Exposes the email address edit form to workflows as four activities over
' EmailAddressEditFormData: a save activity, a load activity, an assign-values activity and a
' combined edit-form activity. The load step pulls a record's form data through the web API
' client's LoadData. The assign step copies each bound workflow argument onto that same data
' object and leaves unbound fields as loaded. The combined class overrides both hooks, so it
' carries the assign class's argument set and the load class's load call. The save, load and
' combined classes report the same catalog name, description and record type, so they describe one
' form.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EmailAddress

Namespace EditForms.EmailAddress
''' <summary>
''' Overrides only the catalog metadata, so its save behaviour comes entirely from EditFormSave. Its
''' Designer and toolbox attributes pick the save designer and icon.
''' </summary>
<Designer(GetType(EditFormSaveDesigner)),
 GeneratedCode("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EmailAddressEditForm (Save)")>
Public NotInheritable Class EmailAddressEditFormSave
    Inherits EditFormSave(Of EmailAddressEditFormData)

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Email Address Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to edit email addresses."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Email Address"
        End Get
    End Property
End Class


''' <summary>
''' The load-only counterpart returns the form data for recordId and takes no input arguments of its
''' own.
''' </summary>
<Designer(GetType(EditFormLoadDesigner)),
 GeneratedCode("BBMetalWeb", "2010.4.02.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "EmailAddressEditForm (Load)")>
Public NotInheritable Class EmailAddressEditFormLoad
    Inherits EditFormLoad(Of EmailAddressEditFormData)

    ''' <summary>
    ''' Makes the same LoadData call as the combined class below, so both load identical data for a
    ''' given record ID.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As EmailAddressEditFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EmailAddress.EmailAddressEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Email Address Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to edit email addresses."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Email Address"
        End Get
    End Property
End Class


''' <summary>
''' Carries no Designer attribute and no catalog metadata. It only copies argument values onto form
''' data passed in by its FormDataAssignValues base.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "EmailAddressEditForm (Assign Values)")>
Public NotInheritable Class EmailAddressEditFormAssignValues
    Inherits FormDataAssignValues(Of EmailAddressEditFormData)

    ''' <summary>
    ''' Nullable types let a bound expression hand back Nothing, which is then written onto the form
    ''' data as an explicit empty value.
    ''' </summary>
    Public Property EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property EMAILADDRESS As InArgument(Of String)
    Public Property PRIMARY As InArgument(Of Boolean?)
    Public Property DONOTEMAIL As InArgument(Of Boolean?)
    Public Property UPDATEMATCHINGSPOUSEEMAILADDRESS As InArgument(Of Boolean?)
    Public Property UPDATEMATCHINGHOUSEHOLDEMAILADDRESS As InArgument(Of Boolean?)

    ''' <summary>
    ''' Each field is copied only when its argument has an expression. With just EMAILADDRESS and
    ''' PRIMARY bound, the type code, do-not-email flag and both update-matching flags keep whatever
    ''' the form data already held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As EmailAddressEditFormData)
        Dim a As Activity = EMAILADDRESSTYPECODEID.Expression
        If a IsNot Nothing Then fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
        a = EMAILADDRESS.Expression
        If a IsNot Nothing Then fd.EMAILADDRESS = EMAILADDRESS.Get(context)
        a = PRIMARY.Expression
        If a IsNot Nothing Then fd.PRIMARY = PRIMARY.Get(context)
        a = DONOTEMAIL.Expression
        If a IsNot Nothing Then fd.DONOTEMAIL = DONOTEMAIL.Get(context)
        a = UPDATEMATCHINGSPOUSEEMAILADDRESS.Expression
        If a IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEEMAILADDRESS = UPDATEMATCHINGSPOUSEEMAILADDRESS.Get(context)
        a = UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Expression
        If a IsNot Nothing Then fd.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Get(context)
        Dim ua As Guid?
        Dim ub As Boolean?
    End Sub

End Class


''' <summary>
''' Combines the assign and load hooks in one activity. Its six arguments and copying rules mirror
''' EmailAddressEditFormAssignValues exactly, so a field added to one belongs in the other as well.
''' </summary>
<Designer(GetType(EditFormDesigner)),
 GeneratedCode("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EmailAddressEditForm")>
Public NotInheritable Class EmailAddressEditForm
    Inherits EditForm(Of EmailAddressEditFormData)

    Public Property EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property EMAILADDRESS As InArgument(Of String)
    Public Property PRIMARY As InArgument(Of Boolean?)
    Public Property DONOTEMAIL As InArgument(Of Boolean?)
    Public Property UPDATEMATCHINGSPOUSEEMAILADDRESS As InArgument(Of Boolean?)
    Public Property UPDATEMATCHINGHOUSEHOLDEMAILADDRESS As InArgument(Of Boolean?)

    ''' <summary>
    ''' Follows the same bound-only rule as the assign class. Binding DONOTEMAIL to an expression
    ''' returning Nothing clears it, while leaving it unbound keeps the loaded value.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As EmailAddressEditFormData)
        Dim a As Activity = EMAILADDRESSTYPECODEID.Expression
        If a IsNot Nothing Then fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
        a = EMAILADDRESS.Expression
        If a IsNot Nothing Then fd.EMAILADDRESS = EMAILADDRESS.Get(context)
        a = PRIMARY.Expression
        If a IsNot Nothing Then fd.PRIMARY = PRIMARY.Get(context)
        a = DONOTEMAIL.Expression
        If a IsNot Nothing Then fd.DONOTEMAIL = DONOTEMAIL.Get(context)
        a = UPDATEMATCHINGSPOUSEEMAILADDRESS.Expression
        If a IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEEMAILADDRESS = UPDATEMATCHINGSPOUSEEMAILADDRESS.Get(context)
        a = UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Expression
        If a IsNot Nothing Then fd.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Get(context)
        '-------VALUE SETS-------
        Dim ua As Guid?
        Dim ub As Boolean?
    End Sub

    ''' <summary>
    ''' Fetches the record through the client LoadData, the same call the load-only class makes.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As EmailAddressEditFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EmailAddress.EmailAddressEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Email Address Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to edit email addresses."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Email Address"
        End Get
    End Property
End Class
End Namespace
