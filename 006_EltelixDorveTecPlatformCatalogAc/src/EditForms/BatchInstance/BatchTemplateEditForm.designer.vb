Namespace EditForms.BatchInstance
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchTemplateEditForm")>  _
    <Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>  _
    Public NotInheritable Class BatchTemplateEditForm
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchInstance.BatchTemplateEditFormData)
        
        '''<summary>
        '''Get or sets input argument NAME in edit form metadata.
        '''</summary>
        Public Property NAME As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''Get or sets input argument DESCRIPTION in edit form metadata.
        '''</summary>
        Public Property DESCRIPTION As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''Get or sets input argument BATCHWORKFLOWID in edit form metadata.
        '''</summary>
        Public Property BATCHWORKFLOWID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Guid))
        
        '''<summary>
        '''Get or sets input argument NUMBERINGSCHEMEID in edit form metadata.
        '''</summary>
        Public Property NUMBERINGSCHEMEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Guid))
        
        '''<summary>
        '''Get or sets input argument AUTOSAVEONROWCHANGE in edit form metadata.
        '''</summary>
        Public Property AUTOSAVEONROWCHANGE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        '''<summary>
        '''Get or sets input argument CREATEEXCEPTIONBATCH in edit form metadata.
        '''</summary>
        Public Property CREATEEXCEPTIONBATCH As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        '''<summary>
        '''Get or sets input argument PURGEBATCH in edit form metadata.
        '''</summary>
        Public Property PURGEBATCH As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        '''<summary>
        '''Get or sets input argument CHECKFORDUPLICATERECORDS in edit form metadata.
        '''</summary>
        Public Property CHECKFORDUPLICATERECORDS As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        '''<summary>
        '''Get or sets input argument VALIDATEBATCH in edit form metadata.
        '''</summary>
        Public Property VALIDATEBATCH As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        '''<summary>
        '''Get or sets input argument CREATECONTROLREPORT in edit form metadata.
        '''</summary>
        Public Property CREATECONTROLREPORT As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        '''<summary>
        '''Get or sets input argument BATCHTYPECATALOGID in edit form metadata.
        '''</summary>
        Public Property BATCHTYPECATALOGID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Guid))
        
        '''<summary>
        '''Get or sets input argument IMPORTONLY in edit form metadata.
        '''</summary>
        Public Property IMPORTONLY As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        '''<summary>
        '''Get or sets input argument TEMPLATEUSECODE in edit form metadata.
        '''</summary>
        Public Property TEMPLATEUSECODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchInstance.BatchTemplateEditFormData.TEMPLATEUSECODEVALUES)
        
        '''<summary>
        '''Get or sets input argument BATCHFIELDS in edit form metadata.
        '''</summary>
        Public Property BATCHFIELDS As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''Get or sets input argument SITEID in edit form metadata.
        '''</summary>
        Public Property SITEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Guid))
        
        Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchInstance.BatchTemplateEditFormData)
            If Not (Me.NAME.Expression Is Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If Not (Me.DESCRIPTION.Expression Is Nothing) Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If
            If Not (Me.BATCHWORKFLOWID.Expression Is Nothing) Then
                fd.BATCHWORKFLOWID = Me.BATCHWORKFLOWID.Get(context)
            End If
            If Not (Me.NUMBERINGSCHEMEID.Expression Is Nothing) Then
                fd.NUMBERINGSCHEMEID = Me.NUMBERINGSCHEMEID.Get(context)
            End If
            If Not (Me.AUTOSAVEONROWCHANGE.Expression Is Nothing) Then
                fd.AUTOSAVEONROWCHANGE = Me.AUTOSAVEONROWCHANGE.Get(context)
            End If
            If Not (Me.CREATEEXCEPTIONBATCH.Expression Is Nothing) Then
                fd.CREATEEXCEPTIONBATCH = Me.CREATEEXCEPTIONBATCH.Get(context)
            End If
            If Not (Me.PURGEBATCH.Expression Is Nothing) Then
                fd.PURGEBATCH = Me.PURGEBATCH.Get(context)
            End If
            If Not (Me.CHECKFORDUPLICATERECORDS.Expression Is Nothing) Then
                fd.CHECKFORDUPLICATERECORDS = Me.CHECKFORDUPLICATERECORDS.Get(context)
            End If
            If Not (Me.VALIDATEBATCH.Expression Is Nothing) Then
                fd.VALIDATEBATCH = Me.VALIDATEBATCH.Get(context)
            End If
            If Not (Me.CREATECONTROLREPORT.Expression Is Nothing) Then
                fd.CREATECONTROLREPORT = Me.CREATECONTROLREPORT.Get(context)
            End If
            If Not (Me.BATCHTYPECATALOGID.Expression Is Nothing) Then
                fd.BATCHTYPECATALOGID = Me.BATCHTYPECATALOGID.Get(context)
            End If
            If Not (Me.IMPORTONLY.Expression Is Nothing) Then
                fd.IMPORTONLY = Me.IMPORTONLY.Get(context)
            End If
            If Not (Me.TEMPLATEUSECODE.Expression Is Nothing) Then
                fd.TEMPLATEUSECODE = Me.TEMPLATEUSECODE.Get(context)
            End If
            If Not (Me.BATCHFIELDS.Expression Is Nothing) Then
                fd.BATCHFIELDS = Me.BATCHFIELDS.Get(context)
            End If
            If Not (Me.SITEID.Expression Is Nothing) Then
                fd.SITEID = Me.SITEID.Get(context)
            End If
        End Sub
        
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchInstance.BatchTemplateEditFormData
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchInstance.BatchTemplateEditForm.LoadData(provider, recordId)
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Batch Template Edit Form"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit dataform design for adding Batch Instances"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Batch Instance"
            End Get
        End Property
    End Class
End Namespace
