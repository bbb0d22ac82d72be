' Workflow activity that copies the values supplied through its input arguments onto a
' CorrespondencePreprocessEditForm2Data object. Each public property is an InArgument that pairs
' with the form-data field of the same name. The override below handles every argument in the same
' way, in declaration order. Only arguments bound to an expression are written, so a workflow can
' set a subset of fields and leave the rest as the object arrived from the base class.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CorrespondenceProcess

  ''' <summary>
  ''' Set EditForm Values (for EditForm:
  ''' CorrespondencePreprocessEditForm2)
  ''' </summary>

  <ActivityToolboxInfo(
   GetType(ActivityToolboxInfoAttribute),
   "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",
   "CorrespondencePreprocessEditForm2 (Assign Values)"
  )>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class CorrespondencePreprocessEditForm2AssignValues

    Inherits FormDataAssignValues(Of CorrespondencePreprocessEditForm2Data)
    ''' <summary>
    ''' For the nullable arguments, an unbound argument leaves its field untouched, while a bound
    ''' expression that evaluates to Nothing still assigns to the field.
    ''' </summary>
    Public Property IDSETREGISTERID As InArgument(Of Guid?)
    Public Property LETTERFILECHANGED As InArgument(Of Boolean?)
    Public Property LETTERFILE As InArgument(Of Byte())
    Public Property LETTERFILENAME As InArgument(Of String)
    Public Property LABELFILECHANGED As InArgument(Of Boolean?)
    Public Property LABELFILE As InArgument(Of Byte())
    Public Property LABELFILENAME As InArgument(Of String)
    Public Property QUERYVIEWID As InArgument(Of Guid?)
    Public Property UPDATECONSTITUENTRECORD As InArgument(Of Boolean?)
    Public Property CORRESPONDENCECODEID As InArgument(Of Guid?)
    Public Property COMMENTS As InArgument(Of String)
    Public Property CREATEOUTPUTIDSET As InArgument(Of Boolean?)
    Public Property OUTPUTIDSETNAME As InArgument(Of String)
    Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Boolean?)
    ''' <summary>
    ''' This argument uses the enum nested in the form-data class rather than a nullable type, so a
    ''' bound expression always supplies some enum value, and leaving the argument unbound is the
    ''' only way to keep the existing field.
    ''' </summary>
    Public Property EXCLUSIONDATETYPECODE As InArgument(Of CorrespondencePreprocessEditForm2Data.EXCLUSIONDATETYPECODEVALUES)
    Public Property EXCLUSIONASOFDATE As InArgument(Of Date?)
    Public Property EXCLUDEDECEASED As InArgument(Of Boolean?)
    Public Property EXCLUDEINACTIVE As InArgument(Of Boolean?)
    ''' <summary>
    ''' Each argument here needs a matching assignment line in AssignValuesToFormData, or the value
    ''' is accepted by the activity but never reaches the form data.
    ''' </summary>
    Public Property CUSTOMPARAMETERDATAFORMITEM As InArgument(Of String)

    ''' <summary>
    ''' Set EditForm Values (for EditForm: CorrespondencePreprocessEditForm2)
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CorrespondencePreprocessEditForm2Data)

      ' Testing Expression rather than the value from Get means a bound argument yielding Nothing,
      ' False or an empty string is still written, and only an argument with no expression is
      ' skipped.
      If IDSETREGISTERID.Expression IsNot Nothing Then fd.IDSETREGISTERID = IDSETREGISTERID.Get(context)
      If LETTERFILECHANGED.Expression IsNot Nothing Then fd.LETTERFILECHANGED = LETTERFILECHANGED.Get(context)
      If LETTERFILE.Expression IsNot Nothing Then fd.LETTERFILE = LETTERFILE.Get(context)
      If LETTERFILENAME.Expression IsNot Nothing Then fd.LETTERFILENAME = LETTERFILENAME.Get(context)
      If LABELFILECHANGED.Expression IsNot Nothing Then fd.LABELFILECHANGED = LABELFILECHANGED.Get(context)
      If LABELFILE.Expression IsNot Nothing Then fd.LABELFILE = LABELFILE.Get(context)
      If LABELFILENAME.Expression IsNot Nothing Then fd.LABELFILENAME = LABELFILENAME.Get(context)
      If QUERYVIEWID.Expression IsNot Nothing Then fd.QUERYVIEWID = QUERYVIEWID.Get(context)
      If UPDATECONSTITUENTRECORD.Expression IsNot Nothing Then fd.UPDATECONSTITUENTRECORD = UPDATECONSTITUENTRECORD.Get(context)
      If CORRESPONDENCECODEID.Expression IsNot Nothing Then fd.CORRESPONDENCECODEID = CORRESPONDENCECODEID.Get(context)
      If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
      If CREATEOUTPUTIDSET.Expression IsNot Nothing Then fd.CREATEOUTPUTIDSET = CREATEOUTPUTIDSET.Get(context)
      If OUTPUTIDSETNAME.Expression IsNot Nothing Then fd.OUTPUTIDSETNAME = OUTPUTIDSETNAME.Get(context)
      If OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)
      If EXCLUSIONDATETYPECODE.Expression IsNot Nothing Then fd.EXCLUSIONDATETYPECODE = EXCLUSIONDATETYPECODE.Get(context)
      If EXCLUSIONASOFDATE.Expression IsNot Nothing Then fd.EXCLUSIONASOFDATE = EXCLUSIONASOFDATE.Get(context)
      If EXCLUDEDECEASED.Expression IsNot Nothing Then fd.EXCLUDEDECEASED = EXCLUDEDECEASED.Get(context)
      If EXCLUDEINACTIVE.Expression IsNot Nothing Then fd.EXCLUDEINACTIVE = EXCLUDEINACTIVE.Get(context)
      ' Each line touches one distinct field, so the result does not depend on the order of these
      ' statements.
      If CUSTOMPARAMETERDATAFORMITEM.Expression IsNot Nothing Then fd.CUSTOMPARAMETERDATAFORMITEM = CUSTOMPARAMETERDATAFORMITEM.Get(context)

    End Sub
  End Class
End Namespace
