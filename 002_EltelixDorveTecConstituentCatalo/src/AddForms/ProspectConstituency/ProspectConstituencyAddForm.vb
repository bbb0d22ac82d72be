' Provides the prospect constituency add form as workflow activities, both as separate steps and
' combined. A Save activity adds only catalog metadata to its base. A Load activity fetches
' ProspectConstituencyAddFormData through the web API client. An AssignValues activity copies two
' bound date inputs onto such a data object, and one further activity joins loading and
' assignment. All four close their generic bases over the same data type and keep no state beyond
' their argument bindings.
Imports System
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ProspectConstituency

Namespace AddForms.ProspectConstituency

    ''' <summary>
    ''' Save step: it overrides only the catalog strings, so all saving behaviour comes from
    ''' AddFormSave. AddFormSaveDesigner is its designer.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ProspectConstituencyAddForm (Save)")> _
    <Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
    Public NotInheritable Class ProspectConstituencyAddFormSave
    Inherits AddFormSave(Of ProspectConstituencyAddFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Prospect Constituency Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to add a prospect constituency to a constituent."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Prospect Constituency"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent"
      End Get
    End Property
    End Class

    ''' <summary>
    ''' Load step, shown in the toolbox as ProspectConstituencyAddForm (Load) with
    ''' AddFormLoadDesigner. It takes no inputs of its own.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ProspectConstituencyAddForm (Load)")> _
    <Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
  Public NotInheritable Class ProspectConstituencyAddFormLoad
  Inherits AddFormLoad(Of ProspectConstituencyAddFormData)

    ''' <summary>
    ''' The Global path is needed because a bare ProspectConstituencyAddForm here would resolve to
    ''' the sibling activity class declared below in this namespace. The intended target is the web
    ''' API client type that supplies LoadData.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ProspectConstituencyAddFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ProspectConstituency.ProspectConstituencyAddForm.LoadData(provider, contextRecordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Prospect Constituency Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to add a prospect constituency to a constituent."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Prospect Constituency"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class

    ''' <summary>
    ''' Assign step. Unlike the other three classes, it declares no DesignerAttribute. It derives
    ''' from FormDataAssignValues rather than an add-form base, so it carries no catalog strings.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ProspectConstituencyAddForm (Assign Values)")> _
    Public NotInheritable Class ProspectConstituencyAddFormAssignValues
    Inherits FormDataAssignValues(Of ProspectConstituencyAddFormData)
        Public Property DATEFROM As InArgument(Of Date?)
        Public Property DATETO As InArgument(Of Date?)

     ''' <summary>
     ''' An argument with no expression is skipped and fd keeps its current date, while a bound
     ''' expression yielding Nothing clears the date. Example: with DATEFROM bound and DATETO
     ''' unbound, only fd.DATEFROM is set. Nothing here checks that DATEFROM precedes DATETO.
     ''' </summary>
     Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ProspectConstituencyAddFormData)
            If (Me.DATEFROM.Expression IsNot Nothing) Then
         fd.DATEFROM = Me.DATEFROM.Get(context)
     End If
            If (Me.DATETO.Expression IsNot Nothing) Then
         fd.DATETO = Me.DATETO.Get(context)
     End If
         End Sub
     End Class

    ''' <summary>
    ''' Combined activity that both loads and assigns. It carries the same two date inputs and the
    ''' same copy rules as the Assign step, so a change to one set of inputs needs the matching
    ''' change in the other.
    ''' </summary>
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ProspectConstituencyAddForm")> _
  <Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ProspectConstituencyAddForm
  Inherits AddForm(Of ProspectConstituencyAddFormData)

        Public Property DATEFROM As InArgument(Of Date?)
        Public Property DATETO As InArgument(Of Date?)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ProspectConstituencyAddFormData)

             If (Me.DATEFROM.Expression IsNot Nothing) Then
         fd.DATEFROM = Me.DATEFROM.Get(context)
     End If
            If (Me.DATETO.Expression IsNot Nothing) Then
         fd.DATETO = Me.DATETO.Get(context)
     End If
         End Sub
    ''' <summary>
    ''' Makes the same client call as the Load step, fully qualified because inside this class the
    ''' bare name would mean this class itself.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ProspectConstituencyAddFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ProspectConstituency.ProspectConstituencyAddForm.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' These catalog strings repeat those of the Save and Load steps exactly.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Prospect Constituency Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to add a prospect constituency to a constituent."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Prospect Constituency"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class
End Namespace
