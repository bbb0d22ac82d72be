' Loads the constituent media link edit form data for a record ID through the web service
' provider, and is compiled only when NET_40_REFLECTION_BUG is not defined. Its three CatalogSpec
' properties return fixed strings that match those of the Save activity.
#If Not NET_40_REFLECTION_BUG Then
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMediaLink
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentMediaLink
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
    "ConstituentMediaLinkEditForm (Load)")> _
  <Designer(GetType(EditFormLoadDesigner))> _
  Public NotInheritable Class ConstituentMediaLinkEditFormLoad
  Inherits EditFormLoad(Of ConstituentMediaLinkEditFormData)
  
    ''' <summary>
    ''' This delegates to the client's shared LoadData with the provider and record ID. The
    ''' Global-qualified path pins the call to the client class, whatever else this project's
    ''' EditForms.ConstituentMediaLink namespace declares.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentMediaLinkEditFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMediaLink.ConstituentMediaLinkEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Media Link Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This form is for editing a given constituent media link."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent Media Link"
      End Get
    End Property
  End Class
End Namespace
#End If
