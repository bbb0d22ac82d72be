' Exposes the edit form for an email address's do-not-email setting as four workflow activities
' that share one form data type. The form data holds the email address id, the address string and
' the flag. The full activity loads the record and then applies any bound arguments, and the
' Assign Values activity only applies them. The Load activity only fetches the record. The Save
' activity adds nothing beyond the catalog strings, so its behaviour comes from its base. The id
' and the address string are copied independently, and nothing here requires either to be bound or
' checks that the two agree.
#Region " Imports "

Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace EditForms.Constituent

#Region " ConstituentEmailAddressDoNotEmailEditDataForm "

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentEmailAddressDoNotEmailEditDataForm")>
    <Designer(GetType(EditFormDesigner))>
    Public NotInheritable Class ConstituentEmailAddressDoNotEmailEditDataForm
        Inherits EditForm(Of ConstituentEmailAddressDoNotEmailEditDataFormData)
#Region "Bound arguments"

        ''' <summary>
        ''' This is a nullable Guid. A bound expression that yields Nothing writes Nothing over a
        ''' loaded id, while an unbound argument keeps it.
        ''' </summary>
        Public Property EMAILADDRESSID() As InArgument(Of Guid?)

        ''' <summary>
        ''' The address string is copied as is, with no trimming or format check, whenever it is
        ''' bound.
        ''' </summary>
        Public Property EMAILADDRESS() As InArgument(Of String)

        Public Property DONOTEMAIL() As InArgument(Of Boolean?)

#End Region

        ''' <summary>
        ''' The three checks are independent. Binding only DONOTEMAIL to True, for example, sets the
        ''' flag and keeps the loaded EMAILADDRESSID and EMAILADDRESS. Binding both the id and the
        ''' string writes both, even if they name different addresses.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentEmailAddressDoNotEmailEditDataFormData)
            If Me.EMAILADDRESSID.Expression IsNot Nothing Then
                fd.EMAILADDRESSID = Me.EMAILADDRESSID.Get(context)
            End If
            If Me.EMAILADDRESS.Expression IsNot Nothing Then
                fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
            End If
            If Me.DONOTEMAIL.Expression IsNot Nothing Then
                fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' The Global path picks the web API client's class of the same name. Inside this class,
        ''' the bare name would mean this activity, which is not the class that owns the shared
        ''' LoadData.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentEmailAddressDoNotEmailEditDataFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentEmailAddressDoNotEmailEditDataForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' These strings are repeated in the Load and Save classes below. Edit all three copies
        ''' together so the activities keep describing the same form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "ConstituentEmailAddressDoNotEmail Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit constituent's email address do not email preference by email address id or address string."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

#End Region

#Region " ConstituentEmailAddressDoNotEmailEditDataFormAssignValues "

    ''' <summary>
    ''' This activity applies the bound arguments without loading. It follows the same
    ''' skip-if-unbound rule, so any field left unbound keeps whatever value the supplied form data
    ''' already holds.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentEmailAddressDoNotEmailEditDataForm (Assign Values)")>
    Public NotInheritable Class ConstituentEmailAddressDoNotEmailEditDataFormAssignValues
        Inherits FormDataAssignValues(Of ConstituentEmailAddressDoNotEmailEditDataFormData)
#Region "Bound arguments"

        Public Property EMAILADDRESSID() As InArgument(Of Guid?)

        Public Property EMAILADDRESS() As InArgument(Of String)

        Public Property DONOTEMAIL() As InArgument(Of Boolean?)

#End Region

        ''' <summary>
        ''' Keep this body identical to the full activity's AssignValuesToFormData. Otherwise the
        ''' same bindings would change different fields depending on which activity runs.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentEmailAddressDoNotEmailEditDataFormData)
            If Me.EMAILADDRESSID.Expression IsNot Nothing Then
                fd.EMAILADDRESSID = Me.EMAILADDRESSID.Get(context)
            End If
            If Me.EMAILADDRESS.Expression IsNot Nothing Then
                fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
            End If
            If Me.DONOTEMAIL.Expression IsNot Nothing Then
                fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
            End If
        End Sub
    End Class

#End Region

#Region " ConstituentEmailAddressDoNotEmailEditDataFormLoad"

    ''' <summary>
    ''' This activity binds no arguments, so the record from LoadData, including its id, address and
    ''' flag, is returned without change.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentEmailAddressDoNotEmailEditDataForm (Load)")>
    <Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class ConstituentEmailAddressDoNotEmailEditDataFormLoad
        Inherits EditFormLoad(Of ConstituentEmailAddressDoNotEmailEditDataFormData)

        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentEmailAddressDoNotEmailEditDataFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentEmailAddressDoNotEmailEditDataForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "ConstituentEmailAddressDoNotEmail Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit constituent's email address do not email preference by email address id or address string."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

#End Region

#Region " ConstituentEmailAddressDoNotEmailEditDataFormSave"

    ''' <summary>
    ''' The saving is inherited from EditFormSave and typed to this form's data. Only the catalog
    ''' strings are declared here.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentEmailAddressDoNotEmailEditDataForm (Save)")>
    <Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class ConstituentEmailAddressDoNotEmailEditDataFormSave
        Inherits EditFormSave(Of ConstituentEmailAddressDoNotEmailEditDataFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "ConstituentEmailAddressDoNotEmail Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit constituent's email address do not email preference by email address id or address string."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

#End Region

End Namespace
