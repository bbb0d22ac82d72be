' Declares the save activity for the media link edit form, compiled only when
' NET_40_REFLECTION_BUG is not defined; it adds no logic beyond its EditFormSave base class and
' only reports catalog metadata.
#If Not NET_40_REFLECTION_BUG Then
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMediaLink
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentMediaLink
  <Designer(GetType(EditFormSaveDesigner))> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
   "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
   "ConstituentMediaLinkEditForm (Save)")> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentMediaLinkEditFormSave
    Inherits EditFormSave(Of ConstituentMediaLinkEditFormData)

    ''' <summary>
    ''' These name, description and record type strings are identical to the Load activity's, so
    ''' keep the two sets the same when editing either file.
    ''' </summary>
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
