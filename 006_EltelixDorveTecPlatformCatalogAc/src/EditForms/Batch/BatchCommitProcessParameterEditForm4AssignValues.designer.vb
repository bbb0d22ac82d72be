Namespace EditForms.Batch
    
<Global.System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0"), _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchCommitProcessParameterEditForm4 (Assign Values)")> _
Public NotInheritable Class BatchCommitProcessParameterEditForm4AssignValues
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm4Data)
    
    Public Property CREATEOUTPUTIDSET() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property OUTPUTIDSETNAME() As Global.System.Activities.InArgument(Of String)
    
    Public Property OVERWRITEOUTPUTIDSET() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property CREATEEXCEPTIONBATCH() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property EXCEPTIONBATCHNAME() As Global.System.Activities.InArgument(Of String)
    
    Public Property PURGEBATCH() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property CREATECONTROLREPORT() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property VALIDATEBATCH() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property CHECKFORDUPLICATERECORDS() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property TOTALSMATCH() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm4Data)
        If (Not (Me.CREATEOUTPUTIDSET.Expression) Is Nothing) Then
            fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
        End If
        If (Not (Me.OUTPUTIDSETNAME.Expression) Is Nothing) Then
            fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
        End If
        If (Not (Me.OVERWRITEOUTPUTIDSET.Expression) Is Nothing) Then
            fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
        End If
        If (Not (Me.CREATEEXCEPTIONBATCH.Expression) Is Nothing) Then
            fd.CREATEEXCEPTIONBATCH = Me.CREATEEXCEPTIONBATCH.Get(context)
        End If
        If (Not (Me.EXCEPTIONBATCHNAME.Expression) Is Nothing) Then
            fd.EXCEPTIONBATCHNAME = Me.EXCEPTIONBATCHNAME.Get(context)
        End If
        If (Not (Me.PURGEBATCH.Expression) Is Nothing) Then
            fd.PURGEBATCH = Me.PURGEBATCH.Get(context)
        End If
        If (Not (Me.CREATECONTROLREPORT.Expression) Is Nothing) Then
            fd.CREATECONTROLREPORT = Me.CREATECONTROLREPORT.Get(context)
        End If
        If (Not (Me.VALIDATEBATCH.Expression) Is Nothing) Then
            fd.VALIDATEBATCH = Me.VALIDATEBATCH.Get(context)
        End If
        If (Not (Me.CHECKFORDUPLICATERECORDS.Expression) Is Nothing) Then
            fd.CHECKFORDUPLICATERECORDS = Me.CHECKFORDUPLICATERECORDS.Get(context)
        End If
        If (Not (Me.TOTALSMATCH.Expression) Is Nothing) Then
            fd.TOTALSMATCH = Me.TOTALSMATCH.Get(context)
        End If
    End Sub
End Class
End Namespace
