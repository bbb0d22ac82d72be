' Wraps the name format function edit form in four workflow activities: Save, Load, Assign Values
' and a combined form activity. Load and the combined activity fetch the form data for a record id
' through the web API client's LoadData. Assign Values and the combined activity copy the
' NAMEEXAMPLE and ISJOINTFUNCTION arguments onto a form data object, each only when that argument
' has a bound expression. Save adds only catalog text and leaves its behavior to EditFormSave. All
' four classes return the same catalog name, description and record type.
#Region "Namespaces"

Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormatFunction
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
#End Region

#Region "EditForms.NameFormatFunction namespace"
Namespace EditForms.NameFormatFunction

#Region "NameFormatFunctionEditDataForm-Save workflow activity"
#Region "Activity Class"
''' <summary>
''' An activity used to execute the NameFormatFunctionEditDataForm catalog record from within a workflow.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "NameFormatFunctionEditDataForm (Save)")>
<Designer(GetType(EditFormSaveDesigner))>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class NameFormatFunctionEditDataFormSave
   Inherits EditFormSave(Of NameFormatFunctionEditDataFormData)

#Region "CatalogInfo"
   ''' <summary>
   ''' These three catalog strings are repeated word for word in the Load and combined activities
   ''' below. A change here should be made in all three classes so that they keep reporting the same
   ''' form.
   ''' </summary>
   Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
         Return "Name Format Function Edit Data Form"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
         Return "This form is used to edit user defined name formats"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
         Return "Name Format Function"
      End Get
   End Property
#End Region
End Class
#End Region
#End Region
#Region "NameFormatFunctionEditDataForm-Load workflow activity"
#Region "Activity Class"
''' <summary>
''' An activity used to execute the NameFormatFunctionEditDataForm catalog record from within a workflow.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "NameFormatFunctionEditDataForm (Load)")>
<Designer(GetType(EditFormLoadDesigner))>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
Public NotInheritable Class NameFormatFunctionEditDataFormLoad
   Inherits EditFormLoad(Of NameFormatFunctionEditDataFormData)

   ''' <summary>
   ''' Declares no workflow arguments of its own. The provider and record id it receives go straight
   ''' to the web API client, and the result is returned unchanged.
   ''' </summary>
   Protected Overrides Function ExecuteDataFormLoad(
      context As CodeActivityContext,
      provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
      recordId As String) As NameFormatFunctionEditDataFormData

      ' The full name is needed because this namespace also declares an activity named
      ' NameFormatFunctionEditDataForm, and the short name would resolve to that activity.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormatFunction.NameFormatFunctionEditDataForm.LoadData(provider, recordId)
   End Function

#Region "CatalogInfo"
   Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
         Return "Name Format Function Edit Data Form"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
         Return "This form is used to edit user defined name formats"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
         Return "Name Format Function"
      End Get
   End Property
#End Region
End Class
#End Region
#End Region
#Region "NameFormatFunctionEditDataForm-AssignValues workflow activity"
#Region "Activity Class"
''' <summary>
''' An activity used to assign values to the NameFormatFunctionEditDataFormData form.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NameFormatFunctionEditDataForm (Assign Values)")>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class NameFormatFunctionEditDataFormAssignValues
   Inherits FormDataAssignValues(Of NameFormatFunctionEditDataFormData)

#Region "Public properties"
   ''' <summary>
   ''' If no expression is bound, the form data's NAMEEXAMPLE is left as it was.
   ''' </summary>
   Public Property NAMEEXAMPLE As InArgument(Of String)
   ''' <summary>
   ''' The value is nullable, so a bound expression can deliberately clear the field. If it is bound
   ''' to an expression that yields Nothing, fd.ISJOINTFUNCTION becomes Nothing. If it is unbound,
   ''' the field keeps its previous value.
   ''' </summary>
   Public Property ISJOINTFUNCTION As InArgument(Of Nullable(Of Boolean))
#End Region

   ''' <summary>
   ''' Assigns values to properties on the form data object.
   ''' </summary>
   ''' <param name="context">The current <see cref="CodeActivityContext"/>, used to resolve values for the activity properties.</param>
   ''' <param name="fd">The form data object to receive values.</param>
   Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As NameFormatFunctionEditDataFormData)
      ' Each line checks only its own argument, so any combination can be supplied. For example,
      ' binding only NAMEEXAMPLE changes that field and leaves ISJOINTFUNCTION as loaded. Both
      ' InArgument properties must be non-Nothing, because Expression is read on each.
      If Me.NAMEEXAMPLE.Expression IsNot Nothing Then fd.NAMEEXAMPLE = Me.NAMEEXAMPLE.Get(context)
      If Me.ISJOINTFUNCTION.Expression IsNot Nothing Then fd.ISJOINTFUNCTION = Me.ISJOINTFUNCTION.Get(context)
   End Sub
End Class
#End Region
#End Region
#Region "NameFormatFunctionEditDataForm workflow activity"
#Region "Activity Class"
''' <summary>
''' An activity used to execute the NameFormatFunctionEditDataForm catalog record from within a workflow.
''' </summary>
<Designer(GetType(EditFormDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "NameFormatFunctionEditDataForm")>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class NameFormatFunctionEditDataForm
   Inherits EditForm(Of NameFormatFunctionEditDataFormData)

#Region "Activity Properties"
   ''' <summary>
   ''' These are the same arguments as in the Assign Values activity, and both
   ''' AssignValuesToFormData bodies are identical. A change to one should be made to the other.
   ''' </summary>
   Public Property NAMEEXAMPLE As InArgument(Of String)
   Public Property ISJOINTFUNCTION As InArgument(Of Nullable(Of Boolean))
#End Region

   ''' <summary>
   ''' The same bound-only copy rule applies here: unbound arguments leave the loaded values in
   ''' place.
   ''' </summary>
   Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As NameFormatFunctionEditDataFormData)
      If Me.NAMEEXAMPLE.Expression IsNot Nothing Then fd.NAMEEXAMPLE = Me.NAMEEXAMPLE.Get(context)
      If Me.ISJOINTFUNCTION.Expression IsNot Nothing Then fd.ISJOINTFUNCTION = Me.ISJOINTFUNCTION.Get(context)
   End Sub

   ''' <summary>
   ''' Uses the same load path as the Load activity. The record id goes through to the web API
   ''' client as given.
   ''' </summary>
   Protected Overrides Function ExecuteDataFormLoad(
      context As CodeActivityContext,
      provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
      recordId As String) As NameFormatFunctionEditDataFormData

      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormatFunction.NameFormatFunctionEditDataForm.LoadData(provider, recordId)
   End Function

#Region "Catalog Information"
   ''' <summary>
   ''' This catalog text matches the Save and Load activities above.
   ''' </summary>
   Public Overrides ReadOnly Property CatalogSpecName As String
      Get
         Return "Name Format Function Edit Data Form"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
         Return "This form is used to edit user defined name formats"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
         Return "Name Format Function"
      End Get
   End Property
#End Region
End Class
#End Region
#End Region
End Namespace
#End Region
