' Surfaces the ConstituentNameFormats edit form to workflows as four activities over one form-data
' type: save, load, assign-values and a combined edit activity. Unlike the other edit forms,
' neither assign class declares any workflow arguments. Their AssignValuesToFormData overrides are
' therefore empty and never modify the form data. Loading is delegated to the web API client's
' static LoadData with the supplied provider and record ID. All classes report the same catalog
' name, description and record type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace EditForms.Constituent

  ''' <summary>
  ''' This dataform template is used to edit name formats for a given constituent.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <DesignerAttribute(GetType(EditFormSaveDesigner))> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNameFormatsEditForm (Save)")> _
  Public NotInheritable Class ConstituentNameFormatsEditFormSave
    Inherits EditFormSave(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentNameFormatsEditFormData)


    ''' <summary>
    ''' The save class carries only metadata; save behaviour is entirely inherited from
    ''' EditFormSave.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Name Formats Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit name formats for a given constituent."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class
  ''' <summary>
  ''' This dataform template is used to edit name formats for a given constituent.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <DesignerAttribute(GetType(EditFormLoadDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentNameFormatsEditForm (Load)")> _
    Public NotInheritable Class ConstituentNameFormatsEditFormLoad
    Inherits EditFormLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentNameFormatsEditFormData)


        ''' <summary>
        ''' Passes provider and recordId straight to the client LoadData and returns its result. The
        ''' context is not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentNameFormatsEditFormData
            Dim formDataLoadResult As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentNameFormatsEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentNameFormatsEditForm.LoadData(provider, recordId)
            Return formDataLoadResult
        End Function


        ''' <summary>
        ''' Same strings as the save class. Keep them in step.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Name Formats Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to edit name formats for a given constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

  ''' <summary>
  ''' Form assign values activity for dataform template ConstituentNameFormatsEditForm
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentNameFormatsEditForm (Assign Values)")> _
  Public NotInheritable Class ConstituentNameFormatsEditFormAssignValues
    Inherits FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentNameFormatsEditFormData)


    ''' <summary>
    ''' No InArgument properties exist on this class, so there is nothing to copy. The fd object
    ''' leaves this step exactly as it arrived. Adding a field means declaring an InArgument and a
    ''' guarded assignment here, following the pattern used by the other edit forms.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentNameFormatsEditFormData)
    End Sub
  End Class

  ''' <summary>
  ''' This dataform template is used to edit name formats for a given constituent.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <DesignerAttribute(GetType(EditFormDesigner))> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNameFormatsEditForm")> _
  Public NotInheritable Class ConstituentNameFormatsEditForm
    Inherits EditForm(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentNameFormatsEditFormData)


    ''' <summary>
    ''' Empty for the same reason as the assign-values class. The combined activity therefore passes
    ''' loaded data through unaltered.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentNameFormatsEditFormData)

    End Sub

    ''' <summary>
    ''' Same delegation as the load class. Any exception from LoadData propagates to the base class.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentNameFormatsEditFormData
      Dim formDataLoadResult As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentNameFormatsEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentNameFormatsEditForm.LoadData(provider, recordId)
      Return formDataLoadResult
    End Function


    ''' <summary>
    ''' Catalog strings duplicated across all four classes. Edit every copy together.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Name Formats Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit name formats for a given constituent."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class
End Namespace
