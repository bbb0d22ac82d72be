' Builds four workflow activities around the organization parent history edit form: Save, Load,
' Assign Values and a combined form activity. Load and the combined activity get the form data for
' a record id from the web API client's LoadData. Assign Values and the combined activity write
' the optional STARTDATE and ENDDATE arguments into a form data object, each only when that
' argument has a bound expression. Save contributes only catalog text and inherits everything else
' from EditFormSave. Nothing in these classes compares the two dates with each other.
#Region "Namespaces"

Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.OrganizationParentHistory
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
#End Region

#Region "EditForms.OrganizationParentHistory namespace"
Namespace EditForms.OrganizationParentHistory

#Region "OrganizationParentHistoryEditDataForm-Save workflow activity"
#Region "Activity Class"
''' <summary>
''' An activity used to execute the OrganizationParentHistoryEditDataForm catalog record from within a workflow.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationParentHistoryEditDataForm (Save)")>
<Designer(GetType(EditFormSaveDesigner))>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class OrganizationParentHistoryEditDataFormSave
   Inherits EditFormSave(Of OrganizationParentHistoryEditDataFormData)

#Region "CatalogInfo"
   ''' <summary>
   ''' These catalog strings appear again, unchanged, in the Load and combined activities. All three
   ''' copies should be edited together so that every activity describes the same form.
   ''' </summary>
   Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
         Return "Organization Parent History Edit Data Form"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
         Return "Form for editing dates of organization's parent relationship."
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
         Return "Organization Parent History"
      End Get
   End Property
#End Region
End Class
#End Region
#End Region
#Region "OrganizationParentHistoryEditDataForm-Load workflow activity"
#Region "Activity Class"
''' <summary>
''' An activity used to execute the OrganizationParentHistoryEditDataForm catalog record from within a workflow.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "OrganizationParentHistoryEditDataForm (Load)")>
<Designer(GetType(EditFormLoadDesigner))>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
Public NotInheritable Class OrganizationParentHistoryEditDataFormLoad
   Inherits EditFormLoad(Of OrganizationParentHistoryEditDataFormData)

   ''' <summary>
   ''' Takes no workflow arguments. The record id and provider it receives go directly to the web
   ''' API client, and its result is returned as-is.
   ''' </summary>
   Protected Overrides Function ExecuteDataFormLoad(
      context As CodeActivityContext,
      provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
      recordId As String) As OrganizationParentHistoryEditDataFormData

      ' The full name is needed because this namespace also declares an activity called
      ' OrganizationParentHistoryEditDataForm, which the short name would otherwise resolve to.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.OrganizationParentHistory.OrganizationParentHistoryEditDataForm.LoadData(provider, recordId)
   End Function

#Region "CatalogInfo"
   Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
         Return "Organization Parent History Edit Data Form"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
         Return "Form for editing dates of organization's parent relationship."
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
         Return "Organization Parent History"
      End Get
   End Property
#End Region
End Class
#End Region
#End Region
#Region "OrganizationParentHistoryEditDataForm-AssignValues workflow activity"
#Region "Activity Class"
''' <summary>
''' An activity used to assign values to the OrganizationParentHistoryEditDataFormData form.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "OrganizationParentHistoryEditDataForm (Assign Values)")>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class OrganizationParentHistoryEditDataFormAssignValues
   Inherits FormDataAssignValues(Of OrganizationParentHistoryEditDataFormData)

#Region "Public properties"
   ''' <summary>
   ''' The value is a nullable date. If the bound expression yields Nothing, the start date is
   ''' cleared. If the argument is unbound, the loaded start date stays.
   ''' </summary>
   Public Property STARTDATE As InArgument(Of Nullable(Of Date))
   ''' <summary>
   ''' This follows the same rule as STARTDATE: if the bound expression yields Nothing, the end date
   ''' is cleared, and if the argument is unbound, the end date is left alone.
   ''' </summary>
   Public Property ENDDATE As InArgument(Of Nullable(Of Date))
#End Region

   ''' <summary>
   ''' Assigns values to properties on the form data object.
   ''' </summary>
   ''' <param name="context">The current <see cref="CodeActivityContext"/>, used to resolve values for the activity properties.</param>
   ''' <param name="fd">The form data object to receive values.</param>
   Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As OrganizationParentHistoryEditDataFormData)
      ' The two dates are assigned independently. For example, binding only ENDDATE replaces the
      ' end date and keeps the loaded start date, so the resulting pair is not checked for order
      ' here. Each InArgument must be non-Nothing, because its Expression is read.
      If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
      ' An unbound ENDDATE leaves fd.ENDDATE as it was, even when STARTDATE was just changed on
      ' the line above.
      If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
   End Sub
End Class
#End Region
#End Region
#Region "OrganizationParentHistoryEditDataForm workflow activity"
#Region "Activity Class"
''' <summary>
''' An activity used to execute the OrganizationParentHistoryEditDataForm catalog record from within a workflow.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationParentHistoryEditDataForm")>
<Designer(GetType(EditFormDesigner))>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class OrganizationParentHistoryEditDataForm
   Inherits EditForm(Of OrganizationParentHistoryEditDataFormData)

#Region "Activity Properties"
   ''' <summary>
   ''' These arguments mirror the Assign Values activity, and both AssignValuesToFormData bodies are
   ''' identical. A change to one should be made to the other.
   ''' </summary>
   Public Property STARTDATE As InArgument(Of Nullable(Of Date))
   Public Property ENDDATE As InArgument(Of Nullable(Of Date))
#End Region

   ''' <summary>
   ''' Each date is copied only when it has a bound expression, so loaded values survive for any
   ''' argument left unbound.
   ''' </summary>
   Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As OrganizationParentHistoryEditDataFormData)
      If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
      If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
   End Sub

   Protected Overrides Function ExecuteDataFormLoad(
      context As CodeActivityContext,
      provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
      recordId As String) As OrganizationParentHistoryEditDataFormData

      ' Uses the same load path as the Load activity. The record id is handed to the web API
      ' client unchanged.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.OrganizationParentHistory.OrganizationParentHistoryEditDataForm.LoadData(provider, recordId)
   End Function

#Region "Catalog Information"
   ''' <summary>
   ''' This catalog text matches the Save and Load activities above.
   ''' </summary>
   Public Overrides ReadOnly Property CatalogSpecName As String
      Get
         Return "Organization Parent History Edit Data Form"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
         Return "Form for editing dates of organization's parent relationship."
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
         Return "Organization Parent History"
      End Get
   End Property
#End Region
End Class
#End Region
#End Region
End Namespace
#End Region
