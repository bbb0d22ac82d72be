' Defines a single workflow activity that both loads and fills the constituent interaction media
' link add form. Five InArgument properties (title, entry date, media URL, author id and link type
' code id) are copied onto a ConstituentInteractionMediaLinkAddFormData by AssignValuesToFormData.
' ExecuteDataFormLoad builds that data object through the web API client's LoadData. The AddForm
' base class calls both overrides.
#Region "Using directives"
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionMediaLink

#End Region

Namespace AddForms.ConstituentInteractionMediaLink

  ''' <summary>
  ''' The toolbox icon and name identify this combined activity; the separate Load, Assign Values
  ''' and Save activities in this folder carry their own labels.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionMediaLinkAddForm"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Designer(GetType(AddFormDesigner))> _
  Public NotInheritable Class ConstituentInteractionMediaLinkAddForm
    Inherits AddForm(Of ConstituentInteractionMediaLinkAddFormData)

    #Region "Arguments"

        Public Property TITLE As InArgument(Of String)

        Public Property DATEENTERED As InArgument(Of System.Nullable(Of Date))

        Public Property MEDIAURL As InArgument(Of String)

        Public Property AUTHORID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property MEDIALINKTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    #End Region

    ''' <summary>
    ''' An argument is copied only when it has an expression, so unbound fields keep the values fd
    ''' already holds. For example, binding only MEDIAURL changes that one field and leaves the
    ''' other four as they were.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentInteractionMediaLinkAddFormData)

      ' A bound expression that evaluates to Nothing still overwrites TITLE, because the test
      ' looks at the expression, not at the result.
      If Not Me.TITLE.Expression Is Nothing Then
        fd.TITLE = Me.TITLE.Get(context)
      End If

      If Not Me.DATEENTERED.Expression Is Nothing Then
        fd.DATEENTERED = Me.DATEENTERED.Get(context)
      End If

      If Not Me.MEDIAURL.Expression Is Nothing Then
        fd.MEDIAURL = Me.MEDIAURL.Get(context)
      End If

      If Not Me.AUTHORID.Expression Is Nothing Then
        fd.AUTHORID = Me.AUTHORID.Get(context)
      End If

      If Not Me.MEDIALINKTYPECODEID.Expression Is Nothing Then
        fd.MEDIALINKTYPECODEID = Me.MEDIALINKTYPECODEID.Get(context)
      End If

    End Sub

    ''' <summary>
    ''' The provider and contextRecordId go straight to the client's LoadData; the workflow context
    ''' is not consulted.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentInteractionMediaLinkAddFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionMediaLink.ConstituentInteractionMediaLinkAddForm.LoadData(provider, contextRecordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Interaction Media Link Add Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to add a constituent interaction media link."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Interaction Media Link"
      End Get
    End Property
    ''' <summary>
    ''' The catalog strings match those of the Load and Save activities for the same form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent Interaction"
      End Get
    End Property
  End Class

End Namespace
