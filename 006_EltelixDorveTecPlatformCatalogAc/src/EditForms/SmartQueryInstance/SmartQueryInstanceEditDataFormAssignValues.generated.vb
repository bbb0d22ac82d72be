' Defines two workflow activities for the smart query instance edit form. Both declare the same
' fifteen optional input arguments and copy them onto a SmartQueryInstanceEditDataFormData. The
' assign-values activity only writes arguments onto form data it is handed. The edit-form activity
' also fetches a record's form data through the web API client's LoadData and returns fixed
' catalog metadata. In both, a field is overwritten only when its argument has a bound expression,
' so unbound fields keep whatever the form data already holds.
#Region "Auto-generated classes for SmartQueryInstance_EDF UI"

#Region "SmartQueryInstance_EDF"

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
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartQueryInstance

Namespace EditForms.SmartQueryInstance

#Region "SmartQueryInstanceEditDataFormAssignValues"

''' <summary>
''' Exposes the fifteen arguments as a standalone step that only writes values onto form data. It
''' has no load override, so the form data it receives comes from its FormDataAssignValues base
''' rather than from this class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SmartQueryInstanceEditDataForm (Assign Values)")> _
Public NotInheritable Class SmartQueryInstanceEditDataFormAssignValues
   Inherits FormDataAssignValues(Of SmartQueryInstanceEditDataFormData)

   ''' <summary>
   ''' Each argument mirrors the same-named field on SmartQueryInstanceEditDataFormData, with a
   ''' matching type. The nullable Guid and Boolean arguments let a bound expression clear a field
   ''' by yielding Nothing.
   ''' </summary>
   Public Property NAME As InArgument(Of String)

   Public Property DESCRIPTION As InArgument(Of String)

   Public Property QUERYCATEGORYCODEID As InArgument(Of Nullable(Of Guid))

   Public Property FOLDERID As InArgument(Of Nullable(Of Guid))

   Public Property ISFAVORITE As InArgument(Of Nullable(Of Boolean))

   Public Property ISMOBILE As InArgument(Of Nullable(Of Boolean))

   Public Property ALLOWEDITALL As InArgument(Of Nullable(Of Boolean))

   Public Property CREATESELECTION As InArgument(Of Nullable(Of Boolean))

   ''' <summary>
   ''' SELECTION_TYPE and SECURITYLEVEL are non-nullable enums, so when bound they always write a
   ''' concrete member and cannot clear the field.
   ''' </summary>
   Public Property SELECTION_TYPE As InArgument(Of SmartQueryInstanceEditDataFormData.SELECTION_TYPEVALUES)

   Public Property SHOWINDESIGNER As InArgument(Of Nullable(Of Boolean))

   Public Property SMARTQUERYDATAFORMITEM As InArgument(Of String)

   Public Property SMARTQUERYID As InArgument(Of Nullable(Of Guid))

   Public Property SELECTIONSETID As InArgument(Of Nullable(Of Guid))

   Public Property SECURITYLEVEL As InArgument(Of SmartQueryInstanceEditDataFormData.SECURITYLEVELVALUES)

   Public Property SITEID As InArgument(Of Nullable(Of Guid))

   ''' <summary>
   ''' Copies each bound argument onto fd in a fixed order, with one independent check per field.
   ''' The checks read .Expression directly, so every argument property must hold an InArgument
   ''' instance, even an empty one.
   ''' </summary>
   Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As SmartQueryInstanceEditDataFormData)
      ' Testing Expression rather than the evaluated value separates unbound from
      ' bound-to-Nothing. For example, with only NAME and ISFAVORITE bound and ISFAVORITE
      ' evaluating to Nothing, fd.NAME gets the new text, fd.ISFAVORITE becomes Nothing, and the
      ' other thirteen fields keep their prior values.
      If Me.NAME.Expression IsNot Nothing Then
         fd.NAME = Me.NAME.Get(context)
      End If
      If Me.DESCRIPTION.Expression IsNot Nothing Then
         fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
      End If
      If Me.QUERYCATEGORYCODEID.Expression IsNot Nothing Then
         fd.QUERYCATEGORYCODEID = Me.QUERYCATEGORYCODEID.Get(context)
      End If
      If Me.FOLDERID.Expression IsNot Nothing Then
         fd.FOLDERID = Me.FOLDERID.Get(context)
      End If
      If Me.ISFAVORITE.Expression IsNot Nothing Then
         fd.ISFAVORITE = Me.ISFAVORITE.Get(context)
      End If
      If Me.ISMOBILE.Expression IsNot Nothing Then
         fd.ISMOBILE = Me.ISMOBILE.Get(context)
      End If
      If Me.ALLOWEDITALL.Expression IsNot Nothing Then
         fd.ALLOWEDITALL = Me.ALLOWEDITALL.Get(context)
      End If
      If Me.CREATESELECTION.Expression IsNot Nothing Then
         fd.CREATESELECTION = Me.CREATESELECTION.Get(context)
      End If
      If Me.SELECTION_TYPE.Expression IsNot Nothing Then
         fd.SELECTION_TYPE = Me.SELECTION_TYPE.Get(context)
      End If
      If Me.SHOWINDESIGNER.Expression IsNot Nothing Then
         fd.SHOWINDESIGNER = Me.SHOWINDESIGNER.Get(context)
      End If
      If Me.SMARTQUERYDATAFORMITEM.Expression IsNot Nothing Then
         fd.SMARTQUERYDATAFORMITEM = Me.SMARTQUERYDATAFORMITEM.Get(context)
      End If
      If Me.SMARTQUERYID.Expression IsNot Nothing Then
         fd.SMARTQUERYID = Me.SMARTQUERYID.Get(context)
      End If
      If Me.SELECTIONSETID.Expression IsNot Nothing Then
         fd.SELECTIONSETID = Me.SELECTIONSETID.Get(context)
      End If
      If Me.SECURITYLEVEL.Expression IsNot Nothing Then
         fd.SECURITYLEVEL = Me.SECURITYLEVEL.Get(context)
      End If
      If Me.SITEID.Expression IsNot Nothing Then
         fd.SITEID = Me.SITEID.Get(context)
      End If
   End Sub

End Class

#End Region

#Region "SmartQueryInstanceEditDataForm"

''' <summary>
''' This edit-form activity declares the same argument set as the assign-values class. Adding or
''' renaming a field means changing both property lists and both assignment methods so they stay in
''' step.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(EditFormDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SmartQueryInstanceEditDataForm")> _
Public NotInheritable Class SmartQueryInstanceEditDataForm
   Inherits EditForm(Of SmartQueryInstanceEditDataFormData)

   Public Property NAME As InArgument(Of String)

   Public Property DESCRIPTION As InArgument(Of String)

   Public Property QUERYCATEGORYCODEID As InArgument(Of Nullable(Of Guid))

   Public Property FOLDERID As InArgument(Of Nullable(Of Guid))

   Public Property ISFAVORITE As InArgument(Of Nullable(Of Boolean))

   Public Property ISMOBILE As InArgument(Of Nullable(Of Boolean))

   Public Property ALLOWEDITALL As InArgument(Of Nullable(Of Boolean))

   Public Property CREATESELECTION As InArgument(Of Nullable(Of Boolean))

   Public Property SELECTION_TYPE As InArgument(Of SmartQueryInstanceEditDataFormData.SELECTION_TYPEVALUES)

   Public Property SHOWINDESIGNER As InArgument(Of Nullable(Of Boolean))

   Public Property SMARTQUERYDATAFORMITEM As InArgument(Of String)

   Public Property SMARTQUERYID As InArgument(Of Nullable(Of Guid))

   Public Property SELECTIONSETID As InArgument(Of Nullable(Of Guid))

   Public Property SECURITYLEVEL As InArgument(Of SmartQueryInstanceEditDataFormData.SECURITYLEVELVALUES)

   Public Property SITEID As InArgument(Of Nullable(Of Guid))

   ''' <summary>
   ''' Follows the same per-field rule as the assign-values class: only arguments with a bound
   ''' expression overwrite fd, so whatever fd already holds survives for every field the workflow
   ''' leaves unbound.
   ''' </summary>
   Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As SmartQueryInstanceEditDataFormData)
      If Me.NAME.Expression IsNot Nothing Then
         fd.NAME = Me.NAME.Get(context)
      End If
      If Me.DESCRIPTION.Expression IsNot Nothing Then
         fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
      End If
      If Me.QUERYCATEGORYCODEID.Expression IsNot Nothing Then
         fd.QUERYCATEGORYCODEID = Me.QUERYCATEGORYCODEID.Get(context)
      End If
      If Me.FOLDERID.Expression IsNot Nothing Then
         fd.FOLDERID = Me.FOLDERID.Get(context)
      End If
      If Me.ISFAVORITE.Expression IsNot Nothing Then
         fd.ISFAVORITE = Me.ISFAVORITE.Get(context)
      End If
      If Me.ISMOBILE.Expression IsNot Nothing Then
         fd.ISMOBILE = Me.ISMOBILE.Get(context)
      End If
      If Me.ALLOWEDITALL.Expression IsNot Nothing Then
         fd.ALLOWEDITALL = Me.ALLOWEDITALL.Get(context)
      End If
      If Me.CREATESELECTION.Expression IsNot Nothing Then
         fd.CREATESELECTION = Me.CREATESELECTION.Get(context)
      End If
      If Me.SELECTION_TYPE.Expression IsNot Nothing Then
         fd.SELECTION_TYPE = Me.SELECTION_TYPE.Get(context)
      End If
      If Me.SHOWINDESIGNER.Expression IsNot Nothing Then
         fd.SHOWINDESIGNER = Me.SHOWINDESIGNER.Get(context)
      End If
      If Me.SMARTQUERYDATAFORMITEM.Expression IsNot Nothing Then
         fd.SMARTQUERYDATAFORMITEM = Me.SMARTQUERYDATAFORMITEM.Get(context)
      End If
      If Me.SMARTQUERYID.Expression IsNot Nothing Then
         fd.SMARTQUERYID = Me.SMARTQUERYID.Get(context)
      End If
      If Me.SELECTIONSETID.Expression IsNot Nothing Then
         fd.SELECTIONSETID = Me.SELECTIONSETID.Get(context)
      End If
      If Me.SECURITYLEVEL.Expression IsNot Nothing Then
         fd.SECURITYLEVEL = Me.SECURITYLEVEL.Get(context)
      End If
      If Me.SITEID.Expression IsNot Nothing Then
         fd.SITEID = Me.SITEID.Get(context)
      End If
   End Sub

   ''' <summary>
   ''' Fetches the current form data for recordId through the web API client's static LoadData on
   ''' the same-named class. The call is fully qualified because this activity has that same class
   ''' name; context is not used.
   ''' </summary>
   Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SmartQueryInstanceEditDataFormData
      Dim fd As SmartQueryInstanceEditDataFormData = _
         Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartQueryInstance.SmartQueryInstanceEditDataForm.LoadData(provider, recordId)
      Return fd
   End Function

#Region "Auto-generated catalog metadata"

   ''' <summary>
   ''' Catalog metadata is returned as fixed strings that identify this activity's spec by name,
   ''' description and record type.
   ''' </summary>
   Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
         Return "Smart Query Instance Edit Data Form"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
         Return "Data form for editing an existing smart query instance."
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
         Return "Smart Query Instance"
      End Get
   End Property

#End Region

End Class

#End Region

#End Region

End Namespace

#End Region
