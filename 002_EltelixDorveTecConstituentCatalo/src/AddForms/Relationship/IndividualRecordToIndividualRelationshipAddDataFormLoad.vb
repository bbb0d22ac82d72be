' Workflow activity that only loads relationship add-form data for a context record. It returns
' the object built by the web API client's LoadData. It declares no input arguments, so it assigns
' no fields and the object stays as LoadData returned it.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

''' <summary>
''' The attributes choose the load designer and the toolbox icon and "(Load)" label.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
  System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner)), _
  Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
  "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "IndividualRecordToIndividualRelationshipAddDataForm (Load)")> _
Public NotInheritable Class IndividualRecordToIndividualRelationshipAddDataFormLoad
  Inherits AddFormLoad(Of IndividualRecordToIndividualRelationshipAddDataFormData)

#Region "Execute"

  ''' <summary>
  ''' Passes provider and contextRecordId unchanged to LoadData. Nothing is caught here, so a
  ''' failure in the client propagates to the caller.
  ''' </summary>
  Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As IndividualRecordToIndividualRelationshipAddDataFormData

    Dim data = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.IndividualRecordToIndividualRelationshipAddDataForm.LoadData(provider, contextRecordId)

    Return data

  End Function

#End Region

  ''' <summary>
  ''' Uses the same constant strings as the combined add-form activity, so both activities describe
  ''' the same catalog form and record types.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName As String
    Get
      Return "Individual Record To Individual Relationship Add Data Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As String
    Get
      Return "This form is used to add a individual/faculty relationship to an individual."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType As String
    Get
      Return "Relationship"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
    Get
      Return "Constituent"
    End Get
  End Property

End Class

End Namespace
