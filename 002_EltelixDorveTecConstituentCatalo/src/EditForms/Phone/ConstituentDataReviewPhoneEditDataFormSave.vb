' Provides two workflow activities for the constituent data review phone edit form. Save adds only
' catalog text on top of EditFormSave. Load returns the form data for a record id from the web API
' client's LoadData. Neither class declares workflow arguments, so this file assigns no form
' fields.
#Region "Namespaces"

Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
#End Region

#Region "EditForms.Phone namespace"
Namespace EditForms.Phone

#Region "ConstituentDataReviewPhoneEditDataForm-Save workflow activity"
#Region "Activity Class"
''' <summary>
''' An activity used to execute the ConstituentDataReviewPhoneEditDataForm catalog record from within a workflow.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewPhoneEditDataForm (Save)")>
<Designer(GetType(EditFormSaveDesigner))>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentDataReviewPhoneEditDataFormSave
   Inherits EditFormSave(Of ConstituentDataReviewPhoneEditDataFormData)

#Region "CatalogInfo"
   ''' <summary>
   ''' These catalog strings are repeated in the Load activity below. Both copies should be kept
   ''' identical so that the two activities report the same form.
   ''' </summary>
   Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
         Return "Constituent Data Review Phone Edit Data Form"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
         Return "Edit a phone number, loading in data from an audit record."
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
         Return "Phone"
      End Get
   End Property
#End Region
End Class
#End Region
#End Region
#Region "ConstituentDataReviewPhoneEditDataForm-Load workflow activity"
#Region "Activity Class"
''' <summary>
''' An activity used to execute the ConstituentDataReviewPhoneEditDataForm catalog record from within a workflow.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentDataReviewPhoneEditDataForm (Load)")>
<Designer(GetType(EditFormLoadDesigner))>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
Public NotInheritable Class ConstituentDataReviewPhoneEditDataFormLoad
   Inherits EditFormLoad(Of ConstituentDataReviewPhoneEditDataFormData)

   ''' <summary>
   ''' Declares no workflow arguments. The provider and record id go straight to the web API client,
   ''' and its result is returned without change.
   ''' </summary>
   Protected Overrides Function ExecuteDataFormLoad(
      context As CodeActivityContext,
      provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
      recordId As String) As ConstituentDataReviewPhoneEditDataFormData

      ' Calling the client class by its full namespace keeps this call independent of any other
      ' ConstituentDataReviewPhoneEditDataForm name visible in this namespace.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone.ConstituentDataReviewPhoneEditDataForm.LoadData(provider, recordId)
   End Function

#Region "CatalogInfo"
   Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
         Return "Constituent Data Review Phone Edit Data Form"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
         Return "Edit a phone number, loading in data from an audit record."
      End Get
   End Property

   ''' <summary>
   ''' Both activities in this file report the record type Phone.
   ''' </summary>
   Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
         Return "Phone"
      End Get
   End Property
#End Region
End Class
#End Region
#End Region
End Namespace
#End Region
