Namespace EditForms.BatchNumberingScheme

''' <summary>
''' A class to represent the BatchNumberingSchemeEditForm (Assign Values) activity for use in
''' custom workflows.
''' </summary>
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(
    GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
    "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",
    "BatchNumberingSchemeEditForm (Assign Values)")>  _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class BatchNumberingSchemeEditFormAssignValues
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData)
    
    '''<summary>
    '''Get or sets input argument NAME in edit form metadata.
    '''</summary>
    Public Property NAME As Global.System.Activities.InArgument(Of String)
    
    '''<summary>
    '''Get or sets input argument STARTSEQUENCE in edit form metadata.
    '''</summary>
    Public Property STARTSEQUENCE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))
    
    '''<summary>
    '''Get or sets input argument SEQUENCEPLACECODE in edit form metadata.
    '''</summary>
    Public Property SEQUENCEPLACECODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData.SEQUENCEPLACECODEVALUES)
    
    '''<summary>
    '''Get or sets input argument INCLUDELABEL in edit form metadata.
    '''</summary>
    Public Property INCLUDELABEL As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    '''<summary>
    '''Get or sets input argument USERDEFINEDLABEL in edit form metadata.
    '''</summary>
    Public Property USERDEFINEDLABEL As Global.System.Activities.InArgument(Of String)
    
    '''<summary>
    '''Get or sets input argument LABELPLACECODE in edit form metadata.
    '''</summary>
    Public Property LABELPLACECODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData.LABELPLACECODEVALUES)
    
    '''<summary>
    '''Get or sets input argument INCLUDEDATEFORMAT in edit form metadata.
    '''</summary>
    Public Property INCLUDEDATEFORMAT As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    '''<summary>
    '''Get or sets input argument DATEFORMATCODE in edit form metadata.
    '''</summary>
    Public Property DATEFORMATCODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES)
    
    '''<summary>
    '''Get or sets input argument DATEFORMATPLACECODE in edit form metadata.
    '''</summary>
    Public Property DATEFORMATPLACECODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData.DATEFORMATPLACECODEVALUES)
    
    '''<summary>
    '''Get or sets input argument RESETSEQUENCE in edit form metadata.
    '''</summary>
    Public Property RESETSEQUENCE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' Overrides the base implementation of AssignValuesToFormData
    ''' </summary>
    ''' <param name="fd">The form data object.</param>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData)
        If Not (Me.NAME.Expression Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If Not (Me.STARTSEQUENCE.Expression Is Nothing) Then
            fd.STARTSEQUENCE = Me.STARTSEQUENCE.Get(context)
        End If
        If Not (Me.SEQUENCEPLACECODE.Expression Is Nothing) Then
            fd.SEQUENCEPLACECODE = Me.SEQUENCEPLACECODE.Get(context)
        End If
        If Not (Me.INCLUDELABEL.Expression Is Nothing) Then
            fd.INCLUDELABEL = Me.INCLUDELABEL.Get(context)
        End If
        If Not (Me.USERDEFINEDLABEL.Expression Is Nothing) Then
            fd.USERDEFINEDLABEL = Me.USERDEFINEDLABEL.Get(context)
        End If
        If Not (Me.LABELPLACECODE.Expression Is Nothing) Then
            fd.LABELPLACECODE = Me.LABELPLACECODE.Get(context)
        End If
        If Not (Me.INCLUDEDATEFORMAT.Expression Is Nothing) Then
            fd.INCLUDEDATEFORMAT = Me.INCLUDEDATEFORMAT.Get(context)
        End If
        If Not (Me.DATEFORMATCODE.Expression Is Nothing) Then
            fd.DATEFORMATCODE = Me.DATEFORMATCODE.Get(context)
        End If
        If Not (Me.DATEFORMATPLACECODE.Expression Is Nothing) Then
            fd.DATEFORMATPLACECODE = Me.DATEFORMATPLACECODE.Get(context)
        End If
        If Not (Me.RESETSEQUENCE.Expression Is Nothing) Then
            fd.RESETSEQUENCE = Me.RESETSEQUENCE.Get(context)
        End If
    End Sub
End Class
End Namespace
