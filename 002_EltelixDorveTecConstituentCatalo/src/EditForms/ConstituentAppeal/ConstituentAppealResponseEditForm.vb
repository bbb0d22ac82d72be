' Workflow activity for the constituent appeal response edit form, loading its form data through
' the catalog Web API client by record id. It declares no input arguments, so it loads and
' describes the form but has no values of its own to overlay onto it.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAppeal

Namespace EditForms.ConstituentAppeal
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAppealResponseEditForm")> _
 <System.ComponentModel.Designer(GetType(EditFormDesigner))> _
 <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
 Public NotInheritable Class ConstituentAppealResponseEditForm
  Inherits EditForm(Of ConstituentAppealResponseEditFormData)

  ''' <summary>
  ''' With no input arguments declared there is nothing to copy, and fd is left exactly as it
  ''' arrived.
  ''' </summary>
  Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, ByVal fd As ConstituentAppealResponseEditFormData)


  End Sub

  ''' <summary>
  ''' Global qualification keeps the call aimed at the Web API client class, since the bare name
  ''' here means this activity itself; context is unused.
  ''' </summary>
  Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentAppealResponseEditFormData
    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAppeal.ConstituentAppealResponseEditForm.LoadData(provider, recordId)
  End Function

  Public Overrides ReadOnly Property CatalogSpecName As System.String
    Get
      Return "Constituent Appeal Response Edit Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As System.String
    Get
      Return "This form is used to add and edit constituent appeal responses."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType As System.String
    Get
      Return "Constituent Appeal"
    End Get
  End Property
End Class
End Namespace
