' Load-only activity for the constituent appeal response edit form. It fetches the form data
' through the catalog Web API client by record id. It reports the same catalog spec text as the
' combined edit form activity and has no assignment or save step of its own.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAppeal

Namespace EditForms.ConstituentAppeal
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentAppealResponseEditForm (Load)")> _
 <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
 <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
 Public NotInheritable Class ConstituentAppealResponseEditFormLoad
  Inherits EditFormLoad(Of ConstituentAppealResponseEditFormData)


  ''' <summary>
  ''' Passes provider and recordId straight to the client's LoadData and returns its result, with
  ''' context unused. The Global prefix stops the name from resolving to the workflow activity
  ''' ConstituentAppealResponseEditForm in this namespace.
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
