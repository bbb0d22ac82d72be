' Exposes the name format field edit form to workflows as one activity. It loads the form data for
' a record id through the web API client, and copies one optional string argument onto that data.
' The base EditForm decides when these overrides run; this class supplies only the load call, the
' argument copy and the catalog text.
#Region "Namespaces"

Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormatField
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
#End Region

#Region "EditForms.NameFormatField namespace"
Namespace EditForms.NameFormatField

#Region "NameFormatFieldEditForm workflow activity"
#Region "Activity Class"
''' <summary>
''' An activity used to execute the NameFormatFieldEditForm catalog record from within a workflow.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "NameFormatFieldEditForm")>
<Designer(GetType(EditFormDesigner))>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class NameFormatFieldEditForm
   Inherits EditForm(Of NameFormatFieldEditFormData)

   ''' <summary>
   ''' Optional workflow input for the DISPLAY field. The InArgument itself must be set, because its
   ''' Expression is read on every call below.
   ''' </summary>
   Public Property DISPLAY As InArgument(Of String)

   Protected Overrides Sub AssignValuesToFormData(
      context As CodeActivityContext,
      fd As NameFormatFieldEditFormData)

      ' An argument with no bound expression is skipped, so fd.DISPLAY keeps the value it already
      ' had rather than being overwritten with an empty result.
      If ( Me.DISPLAY.Expression IsNot Nothing ) Then
         fd.DISPLAY = Me.DISPLAY.Get(context)
      End If
   End Sub

   Protected Overrides Function ExecuteDataFormLoad(
      context As CodeActivityContext,
      provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
      recordId As String) As NameFormatFieldEditFormData

      ' The full name is needed because, inside this namespace, the short name
      ' NameFormatFieldEditForm resolves to this activity class and not to the web API client
      ' class that has LoadData.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormatField.NameFormatFieldEditForm.LoadData(provider, recordId)
   End Function

#Region "Catalog Information"
   Public Overrides ReadOnly Property CatalogSpecName As String
      Get
         Return "Name Format Field Edit Form"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
         Return "Used for editing the given Name Format Field"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
         Return "Name Format Field"
      End Get
   End Property
#End Region
End Class
#End Region
#End Region
End Namespace
#End Region
