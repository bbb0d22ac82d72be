' Presents the ConstituentLookupID edit form to workflows as four activities sharing one form-data
' type: save, load, assign-values and a combined edit activity. The save class supplies only
' catalog metadata. The load paths hand the provider and record ID to the web API client's static
' LoadData and return its result untouched. The assign paths copy the LOOKUPID string into the
' form data only when that argument is bound to an expression. An unbound argument therefore
' leaves the current lookup ID unchanged. Each class returns the same name, description and record
' type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace EditForms.Constituent

  ''' <summary>
  ''' Data form template for editing a constituent's lookup ID.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <DesignerAttribute(GetType(EditFormSaveDesigner))> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentLookupIDEditForm (Save)")> _
  Public NotInheritable Class ConstituentLookupIDEditFormSave
    Inherits EditFormSave(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLookupIDEditFormData)


    ''' <summary>
    ''' Metadata is the whole of this class; everything else it does comes from EditFormSave.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Lookup ID Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This data form template allows editing of a constituent's lookup ID."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class
  ''' <summary>
  ''' Data form template for editing a constituent's lookup ID.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <DesignerAttribute(GetType(EditFormLoadDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentLookupIDEditForm (Load)")> _
    Public NotInheritable Class ConstituentLookupIDEditFormLoad
    Inherits EditFormLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLookupIDEditFormData)


        ''' <summary>
        ''' Thin pass-through to the client LoadData. Nothing from the workflow context affects
        ''' which record is loaded; only recordId does.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLookupIDEditFormData
            Dim formDataLoadResult As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLookupIDEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLookupIDEditForm.LoadData(provider, recordId)
            Return formDataLoadResult
        End Function


        ''' <summary>
        ''' Must stay equal to the strings in the save and edit classes for this form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Lookup ID Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This data form template allows editing of a constituent's lookup ID."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

  ''' <summary>
  ''' Form assign values activity for dataform template ConstituentLookupIDEditForm
  ''' </summary>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentLookupIDEditForm (Assign Values)")> _
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentLookupIDEditFormAssignValues
    Inherits FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLookupIDEditFormData)



    ''' <summary>
    ''' String argument. When bound, whatever string the expression yields, including Nothing,
    ''' replaces fd.LOOKUPID.
    ''' </summary>
    Public Property LOOKUPID() As InArgument(Of String)


    ''' <summary>
    ''' Mutates fd in place with no return value. Only LOOKUPID is considered.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLookupIDEditFormData)
      ' The Expression check separates "not bound" from "bound". If a workflow binds LOOKUPID to a
      ' variable holding some text, that text overwrites the field. If it leaves the argument
      ' unbound, the existing lookup ID is kept.
      If LOOKUPID.Expression IsNot Nothing Then fd.LOOKUPID = LOOKUPID.Get(context)
    End Sub
  End Class
  ''' <summary>
  ''' Data form template for editing a constituent's lookup ID.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <DesignerAttribute(GetType(EditFormDesigner))> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentLookupIDEditForm")> _
  Public NotInheritable Class ConstituentLookupIDEditForm
    Inherits EditForm(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLookupIDEditFormData)

    ''' <summary>
    ''' Same argument as the assign-values class, which lets this single activity load the record
    ''' and then set the lookup ID.
    ''' </summary>
    Public Property LOOKUPID() As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLookupIDEditFormData)
      ' Line-for-line copy of the assign-values logic. Change both together.
      If LOOKUPID.Expression IsNot Nothing Then fd.LOOKUPID = LOOKUPID.Get(context)
    End Sub

    ''' <summary>
    ''' Same pass-through as the load class, ignoring context.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLookupIDEditFormData
      Dim formDataLoadResult As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLookupIDEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentLookupIDEditForm.LoadData(provider, recordId)
      Return formDataLoadResult
    End Function


    ''' <summary>
    ''' Repeated catalog strings. Keep every copy in this file identical.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Lookup ID Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This data form template allows editing of a constituent's lookup ID."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class
End Namespace
