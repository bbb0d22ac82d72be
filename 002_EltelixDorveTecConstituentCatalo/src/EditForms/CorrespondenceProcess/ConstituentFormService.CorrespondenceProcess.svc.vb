' Builds a workflow activity that fills a CorrespondencePreprocessEditForm3Data object from the
' arguments bound to it in a workflow. Each public InArgument property matches one field of the
' form data with the same name. When AssignValuesToFormData runs, it evaluates each argument that
' has an expression attached and copies the result onto that field. Arguments left unbound are
' skipped, so the form data keeps whatever it already held for them. The fields are handled
' independently, so the order of the copies does not change the result.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess

Namespace EditForms.CorrespondenceProcess

    ''' <summary>
    ''' The attribute gives the toolbox icon, as an embedded resource name, and the label shown for
    ''' this activity in the designer.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondencePreprocessEditForm3 (Assign Values)"),
    GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class CorrespondencePreprocessEditForm3AssignValues
        Inherits FormDataAssignValues(Of CorrespondencePreprocessEditForm3Data)

        ''' <summary>
        ''' Most arguments use nullable value types or reference types, so a bound expression can
        ''' pass Nothing straight through to the form data field.
        ''' </summary>
        Public Property IDSETREGISTERID As InArgument(Of Guid?)
        Public Property LETTERFILECHANGED As InArgument(Of Boolean?)
        ''' <summary>
        ''' The file bytes, the file name and the changed flag are three separate arguments, and
        ''' each one is copied on its own; this activity does no check that they agree with each
        ''' other.
        ''' </summary>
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
        ''' This argument is a plain enum rather than a nullable type, so when it is bound the field
        ''' always gets an enum value and never Nothing.
        ''' </summary>
        Public Property EXCLUSIONDATETYPECODE As InArgument(Of CorrespondencePreprocessEditForm3Data.EXCLUSIONDATETYPECODEVALUES)
        Public Property EXCLUSIONASOFDATE As InArgument(Of Date?)
        Public Property EXCLUDEDECEASED As InArgument(Of Boolean?)
        Public Property EXCLUDEINACTIVE As InArgument(Of Boolean?)
        Public Property CUSTOMPARAMETERDATAFORMITEM As InArgument(Of String)
        Public Property HOUSEHOLDSINGLEMAIL As InArgument(Of Boolean?)
        Public Property EXPORTDEFINITIONID As InArgument(Of Guid?)

        ''' <summary>
        ''' Overrides the base class hook that receives the form data object to populate, together
        ''' with the context used to evaluate the arguments.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As CorrespondencePreprocessEditForm3Data)
            ' Testing Expression separates "not bound" from "bound to Nothing". If IDSETREGISTERID
            ' has no expression, fd.IDSETREGISTERID keeps its current value. If it is bound to an
            ' expression that yields Nothing, the field is overwritten with Nothing.
            If IDSETREGISTERID.Expression IsNot Nothing Then
                fd.IDSETREGISTERID = Me.IDSETREGISTERID.Get(context)
            End If
            If LETTERFILECHANGED.Expression IsNot Nothing Then
                fd.LETTERFILECHANGED = Me.LETTERFILECHANGED.Get(context)
            End If
            If LETTERFILE.Expression IsNot Nothing Then
                fd.LETTERFILE = Me.LETTERFILE.Get(context)
            End If
            If LETTERFILENAME.Expression IsNot Nothing Then
                fd.LETTERFILENAME = Me.LETTERFILENAME.Get(context)
            End If
            If LABELFILECHANGED.Expression IsNot Nothing Then
                fd.LABELFILECHANGED = Me.LABELFILECHANGED.Get(context)
            End If
            If LABELFILE.Expression IsNot Nothing Then
                fd.LABELFILE = Me.LABELFILE.Get(context)
            End If
            If LABELFILENAME.Expression IsNot Nothing Then
                fd.LABELFILENAME = Me.LABELFILENAME.Get(context)
            End If
            If QUERYVIEWID.Expression IsNot Nothing Then
                fd.QUERYVIEWID = Me.QUERYVIEWID.Get(context)
            End If
            If UPDATECONSTITUENTRECORD.Expression IsNot Nothing Then
                fd.UPDATECONSTITUENTRECORD = Me.UPDATECONSTITUENTRECORD.Get(context)
            End If
            If CORRESPONDENCECODEID.Expression IsNot Nothing Then
                fd.CORRESPONDENCECODEID = Me.CORRESPONDENCECODEID.Get(context)
            End If
            If COMMENTS.Expression IsNot Nothing Then
                fd.COMMENTS = Me.COMMENTS.Get(context)
            End If
            If CREATEOUTPUTIDSET.Expression IsNot Nothing Then
                fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
            End If
            If OUTPUTIDSETNAME.Expression IsNot Nothing Then
                fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
            End If
            If OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then
                fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
            End If
            If EXCLUSIONDATETYPECODE.Expression IsNot Nothing Then
                fd.EXCLUSIONDATETYPECODE = Me.EXCLUSIONDATETYPECODE.Get(context)
            End If
            If EXCLUSIONASOFDATE.Expression IsNot Nothing Then
                fd.EXCLUSIONASOFDATE = Me.EXCLUSIONASOFDATE.Get(context)
            End If
            If EXCLUDEDECEASED.Expression IsNot Nothing Then
                fd.EXCLUDEDECEASED = Me.EXCLUDEDECEASED.Get(context)
            End If
            If EXCLUDEINACTIVE.Expression IsNot Nothing Then
                fd.EXCLUDEINACTIVE = Me.EXCLUDEINACTIVE.Get(context)
            End If
            If CUSTOMPARAMETERDATAFORMITEM.Expression IsNot Nothing Then
                fd.CUSTOMPARAMETERDATAFORMITEM = Me.CUSTOMPARAMETERDATAFORMITEM.Get(context)
            End If
            If HOUSEHOLDSINGLEMAIL.Expression IsNot Nothing Then
                fd.HOUSEHOLDSINGLEMAIL = Me.HOUSEHOLDSINGLEMAIL.Get(context)
            End If
            ' The last guarded copy follows the same rule as the others; a new form field needs
            ' both a matching property and a block like this one, or it will never be set from the
            ' workflow.
            If EXPORTDEFINITIONID.Expression IsNot Nothing Then
                fd.EXPORTDEFINITIONID = Me.EXPORTDEFINITIONID.Get(context)
            End If
        End Sub

    End Class

End Namespace
