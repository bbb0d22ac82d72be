' Defines two workflow activities that each load a constituent note's edit form data through the
' web API client and then overlay values from bound workflow arguments. ConstituentNoteEditForm
' works on ConstituentNoteEditFormData with five note fields. ConstituentNoteEditForm2 works on
' ConstituentNoteEditForm2Data and adds HTMLNOTE. In each, ExecuteDataFormLoad supplies the loaded
' record and AssignValuesToFormData copies only the arguments that have an expression bound, so
' unbound fields keep their loaded values. When and in what order these overrides run is decided
' by the EditForm base class that calls them.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentNote

  ''' <summary>
  ''' Sealed activity typed to ConstituentNoteEditFormData; the Designer attribute attaches
  ''' EditFormDesigner as its designer surface in the workflow editor.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNoteEditForm")> _
  <Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
  Public NotInheritable Class ConstituentNoteEditForm
    Inherits EditForm(Of ConstituentNoteEditFormData)

    ''' <summary>
    ''' Each InArgument mirrors the same-named field of the form data, and leaving one unbound in
    ''' the workflow means AssignValuesToFormData never touches that field.
    ''' </summary>
    Public Property TITLE() As InArgument(Of String)
    Public Property DATEENTERED() As InArgument(Of Nullable(Of DateTime))
    Public Property AUTHORID() As InArgument(Of Nullable(Of Guid))
    Public Property NOTETYPECODEID() As InArgument(Of Nullable(Of Guid))
    Public Property TEXTNOTE() As InArgument(Of String)

    ''' <summary>
    ''' Tests Expression rather than the evaluated value, so a bound expression that yields Nothing
    ''' still writes Nothing and clears the field. For example, with only TITLE bound to
    ''' "Follow-up", fd.TITLE becomes "Follow-up" while DATEENTERED, AUTHORID, NOTETYPECODEID and
    ''' TEXTNOTE stay as loaded.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentNoteEditFormData)
      If TITLE.Expression IsNot Nothing Then fd.TITLE = TITLE.Get(context)
      If DATEENTERED.Expression IsNot Nothing Then fd.DATEENTERED = DATEENTERED.Get(context)
      If AUTHORID.Expression IsNot Nothing Then fd.AUTHORID = AUTHORID.Get(context)
      If NOTETYPECODEID.Expression IsNot Nothing Then fd.NOTETYPECODEID = NOTETYPECODEID.Get(context)
      If TEXTNOTE.Expression IsNot Nothing Then fd.TEXTNOTE = TEXTNOTE.Get(context)
    End Sub

    ''' <summary>
    ''' Fetches the record's current values by recordId through the provider; context is not used.
    ''' The full namespace path is needed because inside this class the bare name
    ''' ConstituentNoteEditForm would resolve to the activity itself, not the web API client class
    ''' of the same name.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad( _
        context As System.Activities.CodeActivityContext, _
        provider As DorveTecWebServiceProvider, _
        recordId As String) As ConstituentNoteEditFormData
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote.ConstituentNoteEditForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' Catalog metadata strings; ConstituentNoteEditForm2 reuses the same description and record
    ''' type and differs only in its name.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Note Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This form is for editing a given constituent's note."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent Note"
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Follows the same pattern as ConstituentNoteEditForm but is typed to
  ''' ConstituentNoteEditForm2Data, whose extra HTMLNOTE field gets its own argument.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNoteEditForm2")> _
  <Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
  Public NotInheritable Class ConstituentNoteEditForm2
    Inherits EditForm(Of ConstituentNoteEditForm2Data)

    Public Property TITLE() As InArgument(Of String)
    Public Property DATEENTERED() As InArgument(Of Nullable(Of DateTime))
    Public Property AUTHORID() As InArgument(Of Nullable(Of Guid))
    Public Property NOTETYPECODEID() As InArgument(Of Nullable(Of Guid))
    Public Property TEXTNOTE() As InArgument(Of String)
    Public Property HTMLNOTE() As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentNoteEditForm2Data)
      If TITLE.Expression IsNot Nothing Then fd.TITLE = TITLE.Get(context)
      If DATEENTERED.Expression IsNot Nothing Then fd.DATEENTERED = DATEENTERED.Get(context)
      If AUTHORID.Expression IsNot Nothing Then fd.AUTHORID = AUTHORID.Get(context)
      If NOTETYPECODEID.Expression IsNot Nothing Then fd.NOTETYPECODEID = NOTETYPECODEID.Get(context)
      If TEXTNOTE.Expression IsNot Nothing Then fd.TEXTNOTE = TEXTNOTE.Get(context)
      ' HTMLNOTE and TEXTNOTE are assigned independently, so binding one neither updates nor
      ' clears the other.
      If HTMLNOTE.Expression IsNot Nothing Then fd.HTMLNOTE = HTMLNOTE.Get(context)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad( _
        context As System.Activities.CodeActivityContext, _
        provider As DorveTecWebServiceProvider, _
        recordId As String) As ConstituentNoteEditForm2Data
      ' Calls the client's ConstituentNoteEditForm2.LoadData, fully qualified for the same
      ' name-shadowing reason as in ConstituentNoteEditForm.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote.ConstituentNoteEditForm2.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Note Edit Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This form is for editing a given constituent's note."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent Note"
      End Get
    End Property
  End Class

End Namespace
