' Exposes the ConstituentInactiveDetail edit form to workflows as three activities that share one
' form-data type: a load step, an assign-values step, and a combined edit activity that overrides
' both hooks. The load side hands the provider and record ID to the web API client's static
' LoadData and returns whatever comes back. The assign side copies each bound workflow argument
' into the form-data object one field at a time. Fields whose arguments are left unbound keep the
' values they already hold. Every class reports the same catalog name, description and record
' type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace EditForms.Constituent

  ''' <summary>
  ''' Data form load activity for EditDataFormTemplate specification: ConstituentInactiveDetail.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
  <DesignerAttribute(GetType(EditFormLoadDesigner))> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentInactiveDetailEditDataForm (Load)")> _
  Public NotInheritable Class ConstituentInactiveDetailEditDataFormLoad
    Inherits EditFormLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentInactiveDetailEditDataFormData)

    ''' <summary>
    ''' Delegates entirely to the client-side LoadData with the given provider and recordId. The
    ''' workflow context is never read, and whatever LoadData returns or throws reaches the base
    ''' class unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentInactiveDetailEditDataFormData
      Dim formDataLoadResult As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentInactiveDetailEditDataFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentInactiveDetailEditDataForm.LoadData(provider, recordId)
      Return formDataLoadResult
    End Function


    ''' <summary>
    ''' These three read-only strings are identical in every class of this form, so a change to one
    ''' should be repeated in the others to keep the activities describing the same spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Inactive Detail Edit Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Marks a constituent inactive and allows editing inactive reason. "
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Form assign values activity for EditDataFormTemplate specification: ConstituentInactiveDetail.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInactiveDetailEditDataForm (Assign Values)")> _
  Public NotInheritable Class ConstituentInactiveDetailEditDataFormAssignValues
    Inherits FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentInactiveDetailEditDataFormData)



    ''' <summary>
    ''' Nullable Guid, so a bound expression may legitimately yield Nothing. AssignValuesToFormData
    ''' treats that differently from leaving the argument unbound.
    ''' </summary>
    Public Property CONSTITUENTINACTIVITYREASONCODEID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    ''' <summary>
    ''' Free-text argument copied into fd.DETAILS under the same binding rule as the reason code.
    ''' </summary>
    Public Property DETAILS() As InArgument(Of String)

    ''' <summary>
    ''' Works on the supplied fd in place and returns nothing, so the caller's object is what
    ''' carries the changes forward.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentInactiveDetailEditDataFormData)
      ' Expression is Nothing only when the argument was never bound, and then the field keeps its
      ' existing value. For example, if only DETAILS is bound, the reason code stays as it was. If
      ' the reason code is bound to an expression returning Nothing, it is cleared.
      If CONSTITUENTINACTIVITYREASONCODEID.Expression IsNot Nothing Then fd.CONSTITUENTINACTIVITYREASONCODEID = CONSTITUENTINACTIVITYREASONCODEID.Get(context)
      If DETAILS.Expression IsNot Nothing Then fd.DETAILS = DETAILS.Get(context)
    End Sub
  End Class

  ''' <summary>
  ''' This data form template allows marking constituents as inactive.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <DesignerAttribute(GetType(EditFormDesigner))> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInactiveDetailEditDataForm")> _
  Public NotInheritable Class ConstituentInactiveDetailEditDataForm
    Inherits EditForm(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentInactiveDetailEditDataFormData)

    ''' <summary>
    ''' Declares the same arguments as the assign-values class, so this one activity can both load
    ''' the record and overwrite chosen fields.
    ''' </summary>
    Public Property CONSTITUENTINACTIVITYREASONCODEID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property DETAILS() As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentInactiveDetailEditDataFormData)
      ' Mirrors the assign-values class line for line. Any field added to one must be added to the
      ' other, or the two activities will disagree.
      If CONSTITUENTINACTIVITYREASONCODEID.Expression IsNot Nothing Then fd.CONSTITUENTINACTIVITYREASONCODEID = CONSTITUENTINACTIVITYREASONCODEID.Get(context)
      If DETAILS.Expression IsNot Nothing Then fd.DETAILS = DETAILS.Get(context)
    End Sub

    ''' <summary>
    ''' Same delegation as the load activity: the context is unused and the LoadData result is
    ''' returned as is.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentInactiveDetailEditDataFormData
      Dim formDataLoadResult As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentInactiveDetailEditDataFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentInactiveDetailEditDataForm.LoadData(provider, recordId)
      Return formDataLoadResult
    End Function


    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Inactive Detail Edit Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Marks a constituent inactive and allows editing inactive reason. "
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class
End Namespace
