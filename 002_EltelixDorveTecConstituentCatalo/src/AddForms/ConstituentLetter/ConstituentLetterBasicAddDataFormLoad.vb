' Workflow activity that loads the basic constituent letter add data form for a context record and
' describes its catalog spec. ExecuteDataFormLoad holds its only behavior: it passes the web
' service provider and context record id straight to the web-API client's LoadData and returns the
' resulting form data to the AddFormLoad base class.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.ConstituentLetter
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png","ConstituentLetterBasicAddDataForm (Load)"), _
   Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))>  _
Public NotInheritable Class ConstituentLetterBasicAddDataFormLoad
	Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter.ConstituentLetterBasicAddDataFormData)

	Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, _
		ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter.ConstituentLetterBasicAddDataFormData
		' No checks are made here; an empty or invalid contextRecordId is passed unchanged to
		' LoadData.
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter.ConstituentLetterBasicAddDataForm.LoadData(provider, contextRecordId)
	End Function

  ''' <summary>
  ''' These strings match the save activity's, tying both activities to one catalog spec.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName As String
    Get
      Return "Constituent Letter Basic Add Data Form"
    End Get
  End Property
  Public Overrides ReadOnly Property CatalogSpecDescription As String
    Get
      Return "Adds a letter to a constituent."
    End Get
  End Property
  Public Overrides ReadOnly Property CatalogSpecRecordType As String
    Get
      Return "Constituent Letter"
    End Get
  End Property
  Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
    Get
      Return "Incoming"
    End Get
  End Property
End Class
End Namespace
