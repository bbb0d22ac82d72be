' Workflow activity that saves the basic constituent letter add data form; the save itself comes
' from the AddFormSave base class, and this class supplies only the form-data type argument and
' fixed catalog metadata.
Imports System.CodeDom.Compiler

Namespace AddForms.ConstituentLetter
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ComponentModel.DesignerAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner)), Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png","ConstituentLetterBasicAddDataForm (Save)")> _
Public NotInheritable Class ConstituentLetterBasicAddDataFormSave
	Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter.ConstituentLetterBasicAddDataFormData)

  ''' <summary>
  ''' Name, description and record types match the load activity's, so both identify the same
  ''' catalog spec; change them together.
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
