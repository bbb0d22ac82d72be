' Defines one workflow activity that both loads the constituent interaction note edit form data
' and assigns workflow arguments onto it, and is compiled only when NET_40_REFLECTION_BUG is not
' defined. ExecuteDataFormLoad fetches the form data for a record ID through the web service
' provider. AssignValuesToFormData writes the six bound arguments onto a form data object, and the
' EditForm base class decides when each of these overrides runs. The three CatalogSpec properties
' return fixed strings that identify the form spec.
#If Not NET_40_REFLECTION_BUG Then
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionNote
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentInteractionNote
  <Designer(GetType(EditFormDesigner))> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
   "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
   "ConstituentInteractionNoteEditForm2")> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentInteractionNoteEditForm2
    Inherits EditForm(Of ConstituentInteractionNoteEditForm2Data)

    Public Property [TITLE]() As InArgument(Of String)
  
    Public Property [DATEENTERED]() As InArgument(Of Global.System.Nullable(Of Date))
  
    Public Property [AUTHORID]() As InArgument(Of Global.System.Nullable(Of System.Guid))
  
    Public Property [NOTETYPECODEID]() As InArgument(Of Global.System.Nullable(Of System.Guid))
  
    Public Property [TEXTNOTE]() As InArgument(Of String)
  
    Public Property [HTMLNOTE]() As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentInteractionNoteEditForm2Data)
      ' This uses the same rule as the separate assign-values activity. A field is overwritten
      ' only when its argument has an expression, so unbound arguments keep the value already in
      ' fd, while a bound expression returning Nothing clears the field. Any change to the field
      ' list has to be made in both classes.
      Dim a As Activity = TITLE.Expression
      If Not a Is Nothing Then
        fd.[TITLE] = TITLE.Get(context)
      End If
      a = DATEENTERED.Expression
      If Not a Is Nothing Then
        fd.[DATEENTERED] = DATEENTERED.Get(context)
      End If
      a = AUTHORID.Expression
      If Not a Is Nothing Then
        fd.[AUTHORID] = AUTHORID.Get(context)
      End If
      a = NOTETYPECODEID.Expression
      If Not a Is Nothing Then
        fd.[NOTETYPECODEID] = NOTETYPECODEID.Get(context)
      End If
      a = TEXTNOTE.Expression
      If Not a Is Nothing Then
        fd.[TEXTNOTE] = TEXTNOTE.Get(context)
      End If
      a = HTMLNOTE.Expression
      If Not a Is Nothing Then
        fd.[HTMLNOTE] = HTMLNOTE.Get(context)
      End If
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentInteractionNoteEditForm2Data
      ' The Global-qualified path is needed because, inside this class, the bare name
      ' ConstituentInteractionNoteEditForm2 means this activity class itself and not the client
      ' class whose shared LoadData takes the provider and record ID.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionNote.ConstituentInteractionNoteEditForm2.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Interaction Note Edit Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Edit form for an constituent interaction note."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent Interaction Note"
      End Get
    End Property
  End Class
End Namespace
#End If
