' Workflow activity that loads a correspondence process record and lets a workflow overwrite
' chosen fields of its form data. ExecuteDataFormLoad gets the record's
' CorrespondenceProcessEditFormData by calling the web API client with the given provider and
' record ID. AssignValuesToFormData copies onto the form data object it is passed each of the
' eighteen input arguments that has an expression bound. The CatalogSpec properties return fixed
' strings that name and describe the form and its record type.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CorrespondenceProcess

  ''' <summary>
  ''' The Designer attribute chooses the edit form designer for this activity, and
  ''' ActivityToolboxInfo names the embedded toolbox icon resource and the toolbox caption.
  ''' </summary>
  <System.ComponentModel.Designer(GetType(EditFormDesigner)),
  System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceProcessEditForm")> _
  Public NotInheritable Class CorrespondenceProcessEditForm
    Inherits EditForm(Of CorrespondenceProcessEditFormData)

    ''' <summary>
    ''' Each argument mirrors the field of CorrespondenceProcessEditFormData with the same name and
    ''' type. An argument left without an expression is skipped; it is not written as a default.
    ''' </summary>
    Public Property NAME() As InArgument(Of String)
    Public Property DESCRIPTION() As InArgument(Of String)
    Public Property IDSETREGISTERID() As InArgument(Of Nullable(Of System.Guid))
    Public Property LETTERFILECHANGED() As InArgument(Of Nullable(Of Boolean))
    ''' <summary>
    ''' The letter and the label each come as four separate fields: a changed flag, the file bytes,
    ''' a file name and a displayed file name. Binding LETTERFILE alone leaves LETTERFILECHANGED and
    ''' both names as fd already had them.
    ''' </summary>
    Public Property LETTERFILE() As InArgument(Of Byte())
    Public Property LETTERFILENAME() As InArgument(Of String)
    Public Property DISPLAYEDLETTERFILENAME() As InArgument(Of String)
    Public Property LABELFILECHANGED() As InArgument(Of Nullable(Of Boolean))
    Public Property LABELFILE() As InArgument(Of Byte())
    Public Property LABELFILENAME() As InArgument(Of String)
    Public Property DISPLAYEDLABELFILENAME() As InArgument(Of String)
    Public Property QUERYVIEWID() As InArgument(Of Nullable(Of System.Guid))
    Public Property UPDATECONSTITUENTRECORD() As InArgument(Of Nullable(Of Boolean))
    Public Property CORRESPONDENCECODEID() As InArgument(Of Nullable(Of System.Guid))
    Public Property COMMENTS() As InArgument(Of String)
    Public Property CREATEOUTPUTIDSET() As InArgument(Of Nullable(Of Boolean))
    Public Property OUTPUTIDSETNAME() As InArgument(Of String)
    Public Property OVERWRITEOUTPUTIDSET() As InArgument(Of Nullable(Of Boolean))

    ''' <summary>
    ''' Writes into the fd it is given instead of building a new object, so any field whose argument
    ''' is unbound keeps its current value, such as one returned by ExecuteDataFormLoad.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CorrespondenceProcessEditFormData)
      ' The Expression check tells an unbound argument apart from one bound to Nothing. An
      ' expression that evaluates to Nothing is still copied, so it clears a String, Byte() or
      ' Nullable field.
      If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
      If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
      If IDSETREGISTERID.Expression IsNot Nothing Then fd.IDSETREGISTERID = IDSETREGISTERID.Get(context)
      If LETTERFILECHANGED.Expression IsNot Nothing Then fd.LETTERFILECHANGED = LETTERFILECHANGED.Get(context)
      If LETTERFILE.Expression IsNot Nothing Then fd.LETTERFILE = LETTERFILE.Get(context)
      If LETTERFILENAME.Expression IsNot Nothing Then fd.LETTERFILENAME = LETTERFILENAME.Get(context)
      If DISPLAYEDLETTERFILENAME.Expression IsNot Nothing Then fd.DISPLAYEDLETTERFILENAME = DISPLAYEDLETTERFILENAME.Get(context)
      If LABELFILECHANGED.Expression IsNot Nothing Then fd.LABELFILECHANGED = LABELFILECHANGED.Get(context)
      If LABELFILE.Expression IsNot Nothing Then fd.LABELFILE = LABELFILE.Get(context)
      If LABELFILENAME.Expression IsNot Nothing Then fd.LABELFILENAME = LABELFILENAME.Get(context)
      If DISPLAYEDLABELFILENAME.Expression IsNot Nothing Then fd.DISPLAYEDLABELFILENAME = DISPLAYEDLABELFILENAME.Get(context)
      If QUERYVIEWID.Expression IsNot Nothing Then fd.QUERYVIEWID = QUERYVIEWID.Get(context)
      If UPDATECONSTITUENTRECORD.Expression IsNot Nothing Then fd.UPDATECONSTITUENTRECORD = UPDATECONSTITUENTRECORD.Get(context)
      If CORRESPONDENCECODEID.Expression IsNot Nothing Then fd.CORRESPONDENCECODEID = CORRESPONDENCECODEID.Get(context)
      If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
      If CREATEOUTPUTIDSET.Expression IsNot Nothing Then fd.CREATEOUTPUTIDSET = CREATEOUTPUTIDSET.Get(context)
      If OUTPUTIDSETNAME.Expression IsNot Nothing Then fd.OUTPUTIDSETNAME = OUTPUTIDSETNAME.Get(context)
      If OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)
    End Sub

    ''' <summary>
    ''' Calls the web API client's shared LoadData with the same provider and recordId and returns
    ''' its result unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CorrespondenceProcessEditFormData
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondenceProcessEditForm.LoadData(provider, recordId)

    End Function


    ''' <summary>
    ''' Fixed catalog metadata. The description and record type match those of the Save activity for
    ''' the second form, but the name differs.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Correspondence Process Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Form for editing a new correspondence parameter set."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Correspondence Process"
      End Get
    End Property

  End Class
End Namespace
