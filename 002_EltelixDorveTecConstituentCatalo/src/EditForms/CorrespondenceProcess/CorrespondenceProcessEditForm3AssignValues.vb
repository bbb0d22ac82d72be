' Workflow activity that copies values from bound workflow arguments onto a
' CorrespondenceProcessEditForm3Data instance that its generic base class passes in. Each public
' InArgument property mirrors one field of the form data. The single override copies every bound
' argument into the matching field and leaves each unbound field at whatever value fd already
' holds. The activity therefore works as a selective overlay: a workflow can set a few fields of
' an existing form data object without clearing the rest.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebApi.FormData.Client
Imports Eltelix.DorveTec.WebApi.FormData.Script
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess


Namespace EditForms.CorrespondenceProcess

   ''' <summary>
   ''' The toolbox attribute supplies a designer icon resource path and caption, and the
   ''' GeneratedCode attribute marks the class as tool output. The arguments below must stay in step
   ''' with both the form data type and the override that copies them.
   ''' </summary>
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                        "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
                        "CorrespondenceProcessEditForm3 (Assign Values)"), _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class CorrespondenceProcessEditForm3AssignValues
      Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of CorrespondenceProcessEditForm3Data)

      ''' <summary>
      ''' Each argument is optional at design time, and one whose Expression is Nothing counts as
      ''' not supplied rather than as a null value.
      ''' </summary>
      Public Property [NAME] As InArgument(Of String)
      Public Property [DESCRIPTION] As InArgument(Of String)
      ''' <summary>
      ''' Nullable Guid lets a workflow clear the register explicitly. Binding an expression that
      ''' evaluates to Nothing writes Nothing into fd, while leaving the argument unbound keeps fd's
      ''' current Guid.
      ''' </summary>
      Public Property IDSETREGISTERID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
      ''' <summary>
      ''' The changed flag and the file bytes are copied independently, so binding LETTERFILE
      ''' without LETTERFILECHANGED leaves the flag in fd as it was.
      ''' </summary>
      Public Property LETTERFILECHANGED As InArgument(Of Global.System.Nullable(Of Boolean))
      Public Property [LETTERFILE] As InArgument(Of Byte())
      Public Property LETTERFILENAME As InArgument(Of String)
      Public Property DISPLAYEDLETTERFILENAME As InArgument(Of String)
      Public Property LABELFILECHANGED As InArgument(Of Global.System.Nullable(Of Boolean))
      Public Property [LABELFILE] As InArgument(Of Byte())
      Public Property LABELFILENAME As InArgument(Of String)
      Public Property DISPLAYEDLABELFILENAME As InArgument(Of String)
      Public Property QUERYVIEWID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
      Public Property UPDATECONSTITUENTRECORD As InArgument(Of Global.System.Nullable(Of Boolean))
      Public Property CORRESPONDENCECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
      Public Property [COMMENTS] As InArgument(Of String)
      Public Property CREATEOUTPUTIDSET As InArgument(Of Global.System.Nullable(Of Boolean))
      Public Property OUTPUTIDSETNAME As InArgument(Of String)
      Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Global.System.Nullable(Of Boolean))
      ''' <summary>
      ''' Unlike the Nullable value-type arguments, this enum argument cannot carry Nothing, so a
      ''' bound expression always writes a concrete enum member.
      ''' </summary>
      Public Property EXCLUSIONDATETYPECODE As InArgument(Of CorrespondenceProcessEditForm3Data.EXCLUSIONDATETYPECODEVALUES)
      Public Property EXCLUSIONASOFDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
      Public Property EXCLUDEDECEASED As InArgument(Of Global.System.Nullable(Of Boolean))
      Public Property EXCLUDEINACTIVE As InArgument(Of Global.System.Nullable(Of Boolean))
      Public Property CUSTOMPARAMETERDATAFORMITEM As InArgument(Of String)
      Public Property HOUSEHOLDSINGLEMAIL As InArgument(Of Global.System.Nullable(Of Boolean))
      Public Property EXPORTDEFINITIONID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
      Public Property SITEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

      ''' <summary>
      ''' Gives implementers of this method the opportunity to assign the form data values to the form data argument. 
      ''' </summary>
      ''' <param name="context">The context.</param>
      ''' <param name="fd">The form data to assign the values to.</param>
      Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As CorrespondenceProcessEditForm3Data)
         ' The Expression check is what separates bound from unbound arguments. For example, with
         ' only NAME and SITEID bound, exactly two of the 26 fields of fd are overwritten and the
         ' other 24 keep their incoming values.
         If (Me.NAME.Expression IsNot Nothing) Then fd.NAME = Me.NAME.Get(context)
         If (Me.DESCRIPTION.Expression IsNot Nothing) Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
         If (Me.IDSETREGISTERID.Expression IsNot Nothing) Then fd.IDSETREGISTERID = Me.IDSETREGISTERID.Get(context)
         If (Me.LETTERFILECHANGED.Expression IsNot Nothing) Then fd.LETTERFILECHANGED = Me.LETTERFILECHANGED.Get(context)
         ' Get returns whatever array the bound expression produces, and it is assigned as
         ' returned, with no length or content check here.
         If (Me.LETTERFILE.Expression IsNot Nothing) Then fd.LETTERFILE = Me.LETTERFILE.Get(context)
         If (Me.LETTERFILENAME.Expression IsNot Nothing) Then fd.LETTERFILENAME = Me.LETTERFILENAME.Get(context)
         If (Me.DISPLAYEDLETTERFILENAME.Expression IsNot Nothing) Then fd.DISPLAYEDLETTERFILENAME = Me.DISPLAYEDLETTERFILENAME.Get(context)
         If (Me.LABELFILECHANGED.Expression IsNot Nothing) Then fd.LABELFILECHANGED = Me.LABELFILECHANGED.Get(context)
         If (Me.LABELFILE.Expression IsNot Nothing) Then fd.LABELFILE = Me.LABELFILE.Get(context)
         If (Me.LABELFILENAME.Expression IsNot Nothing) Then fd.LABELFILENAME = Me.LABELFILENAME.Get(context)
         If (Me.DISPLAYEDLABELFILENAME.Expression IsNot Nothing) Then fd.DISPLAYEDLABELFILENAME = Me.DISPLAYEDLABELFILENAME.Get(context)
         If (Me.QUERYVIEWID.Expression IsNot Nothing) Then fd.QUERYVIEWID = Me.QUERYVIEWID.Get(context)
         If (Me.UPDATECONSTITUENTRECORD.Expression IsNot Nothing) Then fd.UPDATECONSTITUENTRECORD = Me.UPDATECONSTITUENTRECORD.Get(context)
         If (Me.CORRESPONDENCECODEID.Expression IsNot Nothing) Then fd.CORRESPONDENCECODEID = Me.CORRESPONDENCECODEID.Get(context)
         If (Me.COMMENTS.Expression IsNot Nothing) Then fd.COMMENTS = Me.COMMENTS.Get(context)
         If (Me.CREATEOUTPUTIDSET.Expression IsNot Nothing) Then fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
         If (Me.OUTPUTIDSETNAME.Expression IsNot Nothing) Then fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
         If (Me.OVERWRITEOUTPUTIDSET.Expression IsNot Nothing) Then fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
         ' A bound EXCLUSIONDATETYPECODE always overwrites fd's value, because its type has no
         ' null state to signal "leave as is".
         If (Me.EXCLUSIONDATETYPECODE.Expression IsNot Nothing) Then fd.EXCLUSIONDATETYPECODE = Me.EXCLUSIONDATETYPECODE.Get(context)
         If (Me.EXCLUSIONASOFDATE.Expression IsNot Nothing) Then fd.EXCLUSIONASOFDATE = Me.EXCLUSIONASOFDATE.Get(context)
         If (Me.EXCLUDEDECEASED.Expression IsNot Nothing) Then fd.EXCLUDEDECEASED = Me.EXCLUDEDECEASED.Get(context)
         If (Me.EXCLUDEINACTIVE.Expression IsNot Nothing) Then fd.EXCLUDEINACTIVE = Me.EXCLUDEINACTIVE.Get(context)
         If (Me.CUSTOMPARAMETERDATAFORMITEM.Expression IsNot Nothing) Then fd.CUSTOMPARAMETERDATAFORMITEM = Me.CUSTOMPARAMETERDATAFORMITEM.Get(context)
         If (Me.HOUSEHOLDSINGLEMAIL.Expression IsNot Nothing) Then fd.HOUSEHOLDSINGLEMAIL = Me.HOUSEHOLDSINGLEMAIL.Get(context)
         If (Me.EXPORTDEFINITIONID.Expression IsNot Nothing) Then fd.EXPORTDEFINITIONID = Me.EXPORTDEFINITIONID.Get(context)
         ' SITEID is the last argument copied. A new argument needs both a property above and a
         ' matching line here, or its bound value is never transferred to fd.
         If (Me.SITEID.Expression IsNot Nothing) Then fd.SITEID = Me.SITEID.Get(context)
      End Sub
   End Class
End Namespace
