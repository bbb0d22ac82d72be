' Wraps the ConstituentLinkToAppUser edit form as four workflow activities over one form-data
' type: save, load, assign-values, and a combined edit activity. The save class declares nothing
' but catalog metadata and takes its behaviour from its base class. The load class passes the
' provider and record ID to the web API client's static LoadData. The assign-values class and the
' combined class copy the single APPUSERID argument into the form data, but only when it is bound.
' An unbound argument therefore leaves the existing value in place. All four report the same
' catalog strings.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace EditForms.Constituent

  ''' <summary>
  ''' Data form template to allow linking a Constituent to an AppUser.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <DesignerAttribute(GetType(EditFormSaveDesigner))> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentLinkToAppUserEditForm (Save)")> _
  Public NotInheritable Class ConstituentLinkToAppUserEditFormSave
    Inherits EditFormSave(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLinkToAppUserEditFormData)


    ''' <summary>
    ''' Save overrides only these metadata properties. Saving itself is inherited from EditFormSave,
    ''' so this class adds no field handling of its own.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Link to AppUser Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This data form template allows linking a Constituent to an Application user (a row in the APPUSER table)."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class
  ''' <summary>
  ''' Data form template to allow linking a Constituent to an AppUser.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <DesignerAttribute(GetType(EditFormLoadDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentLinkToAppUserEditForm (Load)")> _
    Public NotInheritable Class ConstituentLinkToAppUserEditFormLoad
    Inherits EditFormLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLinkToAppUserEditFormData)


        ''' <summary>
        ''' Forwards provider and recordId unchanged to the client LoadData and ignores the context.
        ''' Errors from the call are not caught here.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLinkToAppUserEditFormData
            Dim formDataLoadResult As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLinkToAppUserEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLinkToAppUserEditForm.LoadData(provider, recordId)
            Return formDataLoadResult
        End Function


        ''' <summary>
        ''' Same three strings as the save class. Keep them matching so every activity of this form
        ''' describes one spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Link to AppUser Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This data form template allows linking a Constituent to an Application user (a row in the APPUSER table)."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

  ''' <summary>
  ''' Form assign values activity for dataform template ConstituentLinkToAppUserEditForm
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentLinkToAppUserEditForm (Assign Values)")> _
  Public NotInheritable Class ConstituentLinkToAppUserEditFormAssignValues
    Inherits FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLinkToAppUserEditFormData)



    ''' <summary>
    ''' Nullable Guid, so a bound expression can yield Nothing, and that Nothing is written through
    ''' rather than skipped.
    ''' </summary>
    Public Property APPUSERID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))


    ''' <summary>
    ''' Changes fd in place and returns nothing. Only the one field below is ever touched.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLinkToAppUserEditFormData)
      ' If bound to a Guid variable, fd.APPUSERID becomes that Guid. If unbound, Expression is
      ' Nothing and the current APPUSERID survives. If bound to an expression giving Nothing,
      ' APPUSERID becomes Nothing.
      If APPUSERID.Expression IsNot Nothing Then fd.APPUSERID = APPUSERID.Get(context)

    End Sub
  End Class
  ''' <summary>
  ''' Data form template to allow linking a Constituent to an AppUser.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <DesignerAttribute(GetType(EditFormDesigner))> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentLinkToAppUserEditForm")> _
  Public NotInheritable Class ConstituentLinkToAppUserEditForm
    Inherits EditForm(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLinkToAppUserEditFormData)

    ''' <summary>
    ''' Combined activity: it repeats the assign-values argument and overrides both the assign hook
    ''' and the load hook.
    ''' </summary>
    Public Property APPUSERID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLinkToAppUserEditFormData)
      ' Duplicates the assign-values logic exactly. A new field must be added in both classes, or
      ' the two activities will diverge.
      If APPUSERID.Expression IsNot Nothing Then fd.APPUSERID = APPUSERID.Get(context)

    End Sub

    ''' <summary>
    ''' Identical delegation to the load class. The context is unused and the LoadData result passes
    ''' straight through.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLinkToAppUserEditFormData
      Dim formDataLoadResult As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLinkToAppUserEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLinkToAppUserEditForm.LoadData(provider, recordId)
      Return formDataLoadResult
    End Function


    ''' <summary>
    ''' Catalog strings repeated from the other classes of this form. Edit all copies together.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Link to AppUser Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This data form template allows linking a Constituent to an Application user (a row in the APPUSER table)."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class
End Namespace
