' Wraps the individual recognition default settings edit form as four workflow activities that
' share one form data type: a save step, a load step, an assign step for the revenue recognition
' type code ID, and a combined activity that both assigns and loads. The save activity overrides
' only the catalog properties, so whatever saving it does comes from EditFormSave. Loading calls
' LoadData with just the service provider and never uses the record ID it receives. Assigning
' copies the workflow argument onto the form data only when that argument is bound to an
' expression.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.TopLevel


Namespace EditForms.TopLevel

    ''' <summary>
    ''' Save-only activity; apart from its toolbox icon, its label and EditFormSaveDesigner, it adds
    ''' nothing but the three catalog properties below.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "IndividualRecognitionDefaultSettingsEditDataForm (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class IndividualRecognitionDefaultSettingsEditDataFormSave
        Inherits EditFormSave(Of IndividualRecognitionDefaultSettingsEditDataFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' These three strings match those of the load activity and the combined activity,
                ' so all of them report as the same catalog form.
                Return "Individual Recognition Default Settings Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the individual recogntion default settings."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


    ''' <summary>
    ''' Load-only activity, edited through EditFormLoadDesigner.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
"IndividualRecognitionDefaultSettingsEditDataForm (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class IndividualRecognitionDefaultSettingsEditDataFormLoad
        Inherits EditFormLoad(Of IndividualRecognitionDefaultSettingsEditDataFormData)

        ''' <summary>
        ''' The context and recordId parameters are ignored; the result depends only on what
        ''' LoadData returns for this provider.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, _
                                                         recordId As String) As IndividualRecognitionDefaultSettingsEditDataFormData
            ' Invoke the data form's load method and return the loaded data.
            Return WebApiClient.EditForms.TopLevel.IndividualRecognitionDefaultSettingsEditDataForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual Recognition Default Settings Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the individual recogntion default settings."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Assign-only activity that writes onto form data of the same type the load activity returns;
    ''' it makes no web call of its own.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
      "IndividualRecognitionDefaultSettingsEditDataForm (Assign Values)")> _
    Public NotInheritable Class IndividualRecognitionDefaultSettingsEditDataFormAssignValues
        Inherits FormDataAssignValues(Of IndividualRecognitionDefaultSettingsEditDataFormData)

        ''' <summary>
        ''' Nullable, so a bound expression can pass Nothing to the form data's revenue recognition
        ''' type code ID.
        ''' </summary>
        Public Property INDIVIDUALREVENUERECOGNITIONTYPECODEID As InArgument(Of Guid?)

        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, _
                                                       fd As IndividualRecognitionDefaultSettingsEditDataFormData)

            ' If the argument is bound to an expression that gives a Guid g, fd's code ID becomes
            ' g, and an expression giving Nothing clears it. If the argument is left unbound, the
            ' assignment is skipped and fd keeps the value it had.
            If INDIVIDUALREVENUERECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.INDIVIDUALREVENUERECOGNITIONTYPECODEID = INDIVIDUALREVENUERECOGNITIONTYPECODEID.Get(context)
        End Sub

    End Class

    ''' <summary>
    ''' Combined activity carrying the same argument and the same load call as the separate
    ''' activities, shown with EditFormDesigner.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "IndividualRecognitionDefaultSettingsEditDataForm")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class IndividualRecognitionDefaultSettingsEditDataForm
        Inherits EditForm(Of IndividualRecognitionDefaultSettingsEditDataFormData)


        Public Property INDIVIDUALREVENUERECOGNITIONTYPECODEID As InArgument(Of Guid?)

        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, _
                                                       fd As IndividualRecognitionDefaultSettingsEditDataFormData)

            ' Guards on Expression for the same reason as the assign-only activity, so an unbound
            ' argument never clears the stored code ID.
            If INDIVIDUALREVENUERECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.INDIVIDUALREVENUERECOGNITIONTYPECODEID = INDIVIDUALREVENUERECOGNITIONTYPECODEID.Get(context)
        End Sub

        ''' <summary>
        ''' Same provider-only load as the load activity; recordId again goes unused.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, _
                                                         recordId As String) As IndividualRecognitionDefaultSettingsEditDataFormData
            ' Invoke the data form's load method and return the loaded data.
            Return WebApiClient.EditForms.TopLevel.IndividualRecognitionDefaultSettingsEditDataForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual Recognition Default Settings Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the individual recogntion default settings."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


End Namespace
