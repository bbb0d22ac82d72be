' Workflow activity that writes values onto an existing CorrespondenceProcessEditFormData without
' loading or saving anything. It declares the same eighteen input arguments as
' CorrespondenceProcessEditForm and copies them by the same rule: only arguments bound to an
' expression are written, so unbound ones leave fd untouched. The form data object comes in as the
' fd parameter of the override, and the method changes that object in place and returns nothing.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CorrespondenceProcess

  ''' <summary>
  ''' Unlike the edit form and save activities, this one has no Designer attribute.
  ''' ActivityToolboxInfo gives it the assign icon and caption.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceProcessEditForm (Assign Values)")>
  Public NotInheritable Class CorrespondenceProcessEditFormAssignValues
    Inherits FormDataAssignValues(Of CorrespondenceProcessEditFormData)

    ''' <summary>
    ''' Each argument maps to the field of the form data with the same name and type. Keep this list
    ''' and the copy lines below in step, since a property without a matching line is never applied.
    ''' </summary>
    Public Property NAME() As InArgument(Of String)
    Public Property DESCRIPTION() As InArgument(Of String)
    Public Property IDSETREGISTERID() As InArgument(Of Nullable(Of System.Guid))
    ''' <summary>
    ''' The changed flags are plain Nullable(Of Boolean) values copied like any other field. Nothing
    ''' here ties them to their file bytes, so binding LETTERFILE does not touch LETTERFILECHANGED.
    ''' </summary>
    Public Property LETTERFILECHANGED() As InArgument(Of Nullable(Of Boolean))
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
    ''' Fields are written in declaration order, each one on its own. With only NAME and COMMENTS
    ''' bound, exactly those two fields change and the other sixteen keep their values.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CorrespondenceProcessEditFormData)
      ' Checking Expression instead of the value means a binding that evaluates to Nothing still
      ' overwrites the field, while an empty binding slot does nothing.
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

  End Class
End Namespace
