' Presents the name format function order edit form as workflow activities for saving, loading and
' assigning values, plus a combined activity that loads and assigns, all over one form data type.
' None of these classes declares an input argument, so both assign overrides leave the form data
' unchanged. The only call that does anything of its own in the file is the provider-only call to
' LoadData. Every activity that reports catalog details returns the same name and description and
' an empty record type.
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
    ''' Save-only activity whose behaviour beyond the catalog properties comes from EditFormSave;
    ''' EditFormSaveDesigner and the toolbox entry set how it appears.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "NameFormatFunctionOrderEditDataForm (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class NameFormatFunctionOrderEditDataFormSave
        Inherits EditFormSave(Of NameFormatFunctionOrderEditDataFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' This name is repeated word for word in the load activity and the combined
                ' activity; changing one without the others would leave them naming different
                ' forms.
                Return "Name Format Function Order Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used to edit the order of name formats"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
    "NameFormatFunctionOrderEditDataForm (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class NameFormatFunctionOrderEditDataFormLoad
        Inherits EditFormLoad(Of NameFormatFunctionOrderEditDataFormData)

        ''' <summary>
        ''' Only the provider reaches LoadData; context and recordId are part of the overridden
        ''' signature but are not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, _
                                                         recordId As String) As NameFormatFunctionOrderEditDataFormData
            ' Invoke the data form's load method and return the loaded data.
            Return WebApiClient.EditForms.TopLevel.NameFormatFunctionOrderEditDataForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Name Format Function Order Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used to edit the order of name formats"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Assign activity with no arguments, so it offers a toolbox step that has no values to pass.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
   "NameFormatFunctionOrderEditDataForm (Assign Values)")> _
    Public NotInheritable Class NameFormatFunctionOrderEditDataFormAssignValues
        Inherits FormDataAssignValues(Of NameFormatFunctionOrderEditDataFormData)

        ''' <summary>
        ''' Empty: with no InArgument properties declared there is nothing to copy, so fd leaves
        ''' this call exactly as it entered.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, _
                                                       fd As NameFormatFunctionOrderEditDataFormData)


        End Sub

    End Class


    ''' <summary>
    ''' Combined activity: an empty assign hook plus the same provider-only load as the load
    ''' activity.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "NameFormatFunctionOrderEditDataForm")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class NameFormatFunctionOrderEditDataForm
        Inherits EditForm(Of NameFormatFunctionOrderEditDataFormData)

        ''' <summary>
        ''' Also empty, so the overridden load is the only hook in this activity that does work of
        ''' its own.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, _
                                                       fd As NameFormatFunctionOrderEditDataFormData)


        End Sub

        ''' <summary>
        ''' Same call as the load activity; both give the same data for a given provider.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, _
                                                         recordId As String) As NameFormatFunctionOrderEditDataFormData
            ' Invoke the data form's load method and return the loaded data.
            Return WebApiClient.EditForms.TopLevel.NameFormatFunctionOrderEditDataForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Name Format Function Order Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used to edit the order of name formats"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

End Namespace
