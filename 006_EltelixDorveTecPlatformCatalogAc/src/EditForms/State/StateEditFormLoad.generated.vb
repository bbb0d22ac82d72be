' Declares the workflow activity that loads State edit-form data. It overrides the load step to
' fetch a StateEditFormData for a record ID through the web API client's StateEditForm.LoadData,
' and it reports fixed catalog metadata. Its catalog name, description and record type match those
' of the State save activity, so both describe the same spec.
#Region "Auto-generated classes for State_EDF UI"

#Region "State_EDF"

Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Web.Services
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.State

Namespace EditForms.State

#Region "StateEditFormLoad"

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<Designer(GetType(EditFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "StateEditForm (Load)")> _
Public NotInheritable Class StateEditFormLoad
   Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.State.StateEditFormData)

   ''' <summary>
   ''' Delegates the whole load to the client's StateEditForm.LoadData with the given provider and
   ''' recordId, and returns its result unchanged. The context is not used, and no argument values
   ''' are applied afterward, unlike in the smart query edit-form activity.
   ''' </summary>
   Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As StateEditFormData
      Dim fd As StateEditFormData = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.State.StateEditForm.LoadData(provider, recordId)
      Return fd
   End Function

#Region "Auto-generated catalog metadata"

   Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
         Return "State Edit Form"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
         Return "Edit DataForm Template for State records"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
         Return "State"
      End Get
   End Property

#End Region

End Class

#End Region

#End Region

End Namespace

#End Region
