Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports wa = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchInstance

Namespace EditForms.BatchInstance
''' <summary>
'''BatchTemplateEditForm activity.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchTemplateEditForm (Assign Values)")> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchTemplateEditFormAssignValues
    Inherits FormDataAssignValues(Of wa.BatchTemplateEditFormData)
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm NAME.  Name of the template. Will show in the template library list.
    ''' </summary>
    Public Property NAME() As InArgument(Of String)
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm DESCRIPTION.  Text description of the template.
    ''' </summary>
    Public Property DESCRIPTION() As InArgument(Of String)
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm BATCHWORKFLOWID.  ID of the batch workflow.
    ''' </summary>
    Public Property BATCHWORKFLOWID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm NUMBERINGSCHEMEID.  ID of the numbering scheme used by this template.
    ''' </summary>
    Public Property NUMBERINGSCHEMEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm AUTOSAVEONROWCHANGE.  Indicates if an individual row of data will be saved when the user moves away from that row before the batch is committed.
    ''' </summary>
    Public Property AUTOSAVEONROWCHANGE() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm CREATEEXCEPTIONBATCH.  Indicates if an exeption batch is created based on the use of this template.
    ''' </summary>
    Public Property CREATEEXCEPTIONBATCH() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm PURGEBATCH.  Indicates if batches based on this template are removed from the database after a timer period.
    ''' </summary>
    Public Property PURGEBATCH() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm CHECKFORDUPLICATERECORDS.  Indicates if the records in this batch should be tested for duplicates when committed.
    ''' </summary>
    Public Property CHECKFORDUPLICATERECORDS() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm VALIDATEBATCH.  Indicates if the records in this batch should be validated for completeness before batch commit.
    ''' </summary>
    Public Property VALIDATEBATCH() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm CREATECONTROLREPORT.  Indicates if a control report is created upon commit of the batch.
    ''' </summary>
    Public Property CREATECONTROLREPORT() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm BATCHTYPECATALOGID.  ID of the coded value indicating the type of the batch template.
    ''' </summary>
    Public Property BATCHTYPECATALOGID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm IMPORTONLY.  Indicates if this template is available in manual batch entry screens.
    ''' </summary>
    Public Property IMPORTONLY() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm TEMPLATEUSECODE.  Indicates what the template will be used for.
    ''' </summary>
    Public Property TEMPLATEUSECODE() As InArgument(Of wa.BatchTemplateEditFormData.TEMPLATEUSECODEVALUES)
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm BATCHFIELDS.  XML that houses the definition of which fields are visible in which tabs and which fields are editable.
    ''' </summary>
    Public Property BATCHFIELDS() As InArgument(Of String)
    ''' <summary>
    ''' Gets or sets BatchTemplateEditForm SITEID.  ID of the site in which the batch record was created.
    ''' </summary>
    Public Property SITEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' Each field is written only when its argument has an expression bound. Unbound fields keep
    ''' the values already in fd, such as those from BatchTemplateEditFormLoad. The checks do not
    ''' depend on each other, so their order has no effect.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As wa.BatchTemplateEditFormData)
        If NAME.Expression IsNot Nothing Then
            fd.NAME = NAME.Get(context)
        End If
        If DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If
        If BATCHWORKFLOWID.Expression IsNot Nothing Then
            fd.BATCHWORKFLOWID = BATCHWORKFLOWID.Get(context)
        End If
        ' This form covers fifteen fields, while BatchDesignEditForm3 sets only five. Numbering,
        ' the commit flags, batch type, import and template use exist only here.
        If NUMBERINGSCHEMEID.Expression IsNot Nothing Then
            fd.NUMBERINGSCHEMEID = NUMBERINGSCHEMEID.Get(context)
        End If
        ' The flag fields are Nullable(Of Boolean). A bound expression that yields Nothing writes
        ' null, which is not the same as leaving the argument unbound and keeping the loaded flag.
        If AUTOSAVEONROWCHANGE.Expression IsNot Nothing Then
            fd.AUTOSAVEONROWCHANGE = AUTOSAVEONROWCHANGE.Get(context)
        End If
        If CREATEEXCEPTIONBATCH.Expression IsNot Nothing Then
            fd.CREATEEXCEPTIONBATCH = CREATEEXCEPTIONBATCH.Get(context)
        End If
        If PURGEBATCH.Expression IsNot Nothing Then
            fd.PURGEBATCH = PURGEBATCH.Get(context)
        End If
        If CHECKFORDUPLICATERECORDS.Expression IsNot Nothing Then
            fd.CHECKFORDUPLICATERECORDS = CHECKFORDUPLICATERECORDS.Get(context)
        End If
        If VALIDATEBATCH.Expression IsNot Nothing Then
            fd.VALIDATEBATCH = VALIDATEBATCH.Get(context)
        End If
        If CREATECONTROLREPORT.Expression IsNot Nothing Then
            fd.CREATECONTROLREPORT = CREATECONTROLREPORT.Get(context)
        End If
        ' BATCHTYPECATALOGID is copied as a Guid only, and nothing here checks that it refers to
        ' an existing coded value.
        If BATCHTYPECATALOGID.Expression IsNot Nothing Then
            fd.BATCHTYPECATALOGID = BATCHTYPECATALOGID.Get(context)
        End If
        If IMPORTONLY.Expression IsNot Nothing Then
            fd.IMPORTONLY = IMPORTONLY.Get(context)
        End If
        ' TEMPLATEUSECODE is a non-nullable enum, so a bound argument can only set a value and can
        ' never clear the field. Leave it unbound to keep the loaded value.
        If TEMPLATEUSECODE.Expression IsNot Nothing Then
            fd.TEMPLATEUSECODE = TEMPLATEUSECODE.Get(context)
        End If
        ' BATCHFIELDS is copied as a plain string, and nothing here checks that it holds
        ' well-formed XML.
        If BATCHFIELDS.Expression IsNot Nothing Then
            fd.BATCHFIELDS = BATCHFIELDS.Get(context)
        End If
        ' SITEID follows the same rule as the other nullable IDs: an unbound argument keeps the
        ' loaded site, while a bound expression yielding Nothing clears it.
        If SITEID.Expression IsNot Nothing Then
            fd.SITEID = SITEID.Get(context)
        End If
    End Sub
End Class
End Namespace
