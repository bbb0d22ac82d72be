' Exposes the constituent communication preferences edit form as four workflow activities that
' share one form data type. The full activity loads the record and applies the three nullable
' do-not-contact flags. The Assign Values activity only applies the flags, and the Load activity
' only fetches the record. The Save activity has nothing of its own beyond the catalog strings, so
' its behaviour comes from its EditFormSave base. Load returns the same data type that Assign
' Values and Save work on, so one form data object can pass through all three.
#Region " Imports "

Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace EditForms.Constituent

#Region " ConstituentCommunicationPreferencesEditForm "

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentCommunicationPreferencesEditForm")>
    <Designer(GetType(EditFormDesigner))>
    Public NotInheritable Class ConstituentCommunicationPreferencesEditForm
        Inherits EditForm(Of ConstituentCommunicationPreferencesEditFormData)
#Region "Bound arguments"

        ''' <summary>
        ''' Each flag is a nullable Boolean and has three outcomes. Left unbound, it keeps the
        ''' loaded value. Bound to True or False, it writes that value. Bound to an expression that
        ''' yields Nothing, it writes Nothing.
        ''' </summary>
        Public Property DONOTMAIL() As InArgument(Of Boolean?)

        Public Property DONOTEMAIL() As InArgument(Of Boolean?)

        Public Property DONOTPHONE() As InArgument(Of Boolean?)

#End Region

        ''' <summary>
        ''' Each flag is tested on its own. Binding only DONOTEMAIL changes that flag and leaves
        ''' DONOTMAIL and DONOTPHONE as loaded. The order of the checks does not matter because each
        ''' one writes a different field.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentCommunicationPreferencesEditFormData)
            If Me.DONOTMAIL.Expression IsNot Nothing Then
                fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
            End If
            If Me.DONOTEMAIL.Expression IsNot Nothing Then
                fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
            End If
            If Me.DONOTPHONE.Expression IsNot Nothing Then
                fd.DONOTPHONE = Me.DONOTPHONE.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' The Global prefix is needed because inside this class the bare name would resolve to
        ''' this activity class, not to the web API client class whose shared LoadData fetches the
        ''' record by id.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentCommunicationPreferencesEditFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentCommunicationPreferencesEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The same three catalog spec strings are repeated in the Load and Save classes. Keep all
        ''' copies identical so the activities describe one form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Communication Preferences Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to edit the communication preferences for a constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

#End Region

#Region " ConstituentCommunicationPreferencesEditFormAssignValues "

    ''' <summary>
    ''' This activity only applies the flags and has no loading override. It uses the same rule as
    ''' the full activity: skip a flag when it is unbound, and write even Nothing when it is bound.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentCommunicationPreferencesEditForm (Assign Values)")>
    Public NotInheritable Class ConstituentCommunicationPreferencesEditFormAssignValues
        Inherits FormDataAssignValues(Of ConstituentCommunicationPreferencesEditFormData)
#Region "Bound arguments"

        Public Property DONOTMAIL() As InArgument(Of Boolean?)

        Public Property DONOTEMAIL() As InArgument(Of Boolean?)

        Public Property DONOTPHONE() As InArgument(Of Boolean?)

#End Region

        ''' <summary>
        ''' The logic here must stay in step with the full activity's AssignValuesToFormData, or the
        ''' two activities will apply the same bindings differently.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentCommunicationPreferencesEditFormData)
            If Me.DONOTMAIL.Expression IsNot Nothing Then
                fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
            End If
            If Me.DONOTEMAIL.Expression IsNot Nothing Then
                fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
            End If
            If Me.DONOTPHONE.Expression IsNot Nothing Then
                fd.DONOTPHONE = Me.DONOTPHONE.Get(context)
            End If
        End Sub
    End Class

#End Region

#Region " ConstituentCommunicationPreferencesEditFormLoad"

    ''' <summary>
    ''' With no bound arguments, this activity returns the loaded preferences exactly as LoadData
    ''' produced them.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentCommunicationPreferencesEditForm (Load)")>
    <Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class ConstituentCommunicationPreferencesEditFormLoad
        Inherits EditFormLoad(Of ConstituentCommunicationPreferencesEditFormData)

        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentCommunicationPreferencesEditFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentCommunicationPreferencesEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Communication Preferences Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to edit the communication preferences for a constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

#End Region

#Region " ConstituentCommunicationPreferencesEditFormSave"

    ''' <summary>
    ''' Only the catalog strings are added here. The saving is inherited from EditFormSave, and the
    ''' generic argument ties it to this form's data type.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentCommunicationPreferencesEditForm (Save)")>
    <Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class ConstituentCommunicationPreferencesEditFormSave
        Inherits EditFormSave(Of ConstituentCommunicationPreferencesEditFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Communication Preferences Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to edit the communication preferences for a constituent."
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
