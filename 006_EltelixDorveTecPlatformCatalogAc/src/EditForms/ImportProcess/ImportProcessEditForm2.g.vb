Namespace EditForms.ImportProcess

<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
 "ImportProcessEditForm2 (Assign Values)")>  _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class ImportProcessEditForm2AssignValues
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess.ImportProcessEditForm2Data)
    
    Public Property NAME() As Global.System.Activities.InArgument(Of String)
    
    Public Property DESCRIPTION() As Global.System.Activities.InArgument(Of String)
    
    Public Property IMPORTFILECLIENT() As Global.System.Activities.InArgument(Of String)
    
    Public Property IMPORTFILESERVER() As Global.System.Activities.InArgument(Of String)
    
    Public Property ORIGINALFILENAME() As Global.System.Activities.InArgument(Of String)
    
    Public Property BATCHTEMPLATEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    
    Public Property DATEFORMAT() As Global.System.Activities.InArgument(Of String)
    
    Public Property FUZZYDATEFORMAT() As Global.System.Activities.InArgument(Of String)
    
    Public Property MONTHDAYFORMAT() As Global.System.Activities.InArgument(Of String)
    
    Public Property CODETABLEUSEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property SIMPLEDATALISTUSEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property USEDEFAULTVALUEWHENBLANK() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property BATCHOWNERID() As Global.System.Activities.InArgument(Of String)
    
    Public Property SEARCHLISTUSEQUICKFIND() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess.ImportProcessEditForm2Data)
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = (Me.NAME.Get(context))
        End If
        If (Not (Me.DESCRIPTION.Expression) Is Nothing) Then
            fd.DESCRIPTION = (Me.DESCRIPTION.Get(context))
        End If
        If (Not (Me.IMPORTFILECLIENT.Expression) Is Nothing) Then
            fd.IMPORTFILECLIENT = (Me.IMPORTFILECLIENT.Get(context))
        End If
        If (Not (Me.IMPORTFILESERVER.Expression) Is Nothing) Then
            fd.IMPORTFILESERVER = (Me.IMPORTFILESERVER.Get(context))
        End If
        If (Not (Me.ORIGINALFILENAME.Expression) Is Nothing) Then
            fd.ORIGINALFILENAME = (Me.ORIGINALFILENAME.Get(context))
        End If
        If (Not (Me.BATCHTEMPLATEID.Expression) Is Nothing) Then
            fd.BATCHTEMPLATEID = (Me.BATCHTEMPLATEID.Get(context))
        End If
        If (Not (Me.DATEFORMAT.Expression) Is Nothing) Then
            fd.DATEFORMAT = (Me.DATEFORMAT.Get(context))
        End If
        If (Not (Me.FUZZYDATEFORMAT.Expression) Is Nothing) Then
            fd.FUZZYDATEFORMAT = (Me.FUZZYDATEFORMAT.Get(context))
        End If
        If (Not (Me.MONTHDAYFORMAT.Expression) Is Nothing) Then
            fd.MONTHDAYFORMAT = (Me.MONTHDAYFORMAT.Get(context))
        End If
        If (Not (Me.CODETABLEUSEID.Expression) Is Nothing) Then
            fd.CODETABLEUSEID = (Me.CODETABLEUSEID.Get(context))
        End If
        If (Not (Me.SIMPLEDATALISTUSEID.Expression) Is Nothing) Then
            fd.SIMPLEDATALISTUSEID = (Me.SIMPLEDATALISTUSEID.Get(context))
        End If
        If (Not (Me.USEDEFAULTVALUEWHENBLANK.Expression) Is Nothing) Then
            fd.USEDEFAULTVALUEWHENBLANK = (Me.USEDEFAULTVALUEWHENBLANK.Get(context))
        End If
        If (Not (Me.BATCHOWNERID.Expression) Is Nothing) Then
            fd.BATCHOWNERID = (Me.BATCHOWNERID.Get(context))
        End If
        If (Not (Me.SEARCHLISTUSEQUICKFIND.Expression) Is Nothing) Then
            fd.SEARCHLISTUSEQUICKFIND = (Me.SEARCHLISTUSEQUICKFIND.Get(context))
        End If
    End Sub
End Class

<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
 "ImportProcessEditForm2")>  _
<Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>  _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class ImportProcessEditForm2
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess.ImportProcessEditForm2Data)
    
    Public Property NAME() As Global.System.Activities.InArgument(Of String)
    
    Public Property DESCRIPTION() As Global.System.Activities.InArgument(Of String)
    
    Public Property IMPORTFILECLIENT() As Global.System.Activities.InArgument(Of String)
    
    Public Property IMPORTFILESERVER() As Global.System.Activities.InArgument(Of String)
    
    Public Property ORIGINALFILENAME() As Global.System.Activities.InArgument(Of String)
    
    Public Property BATCHTEMPLATEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    
    Public Property DATEFORMAT() As Global.System.Activities.InArgument(Of String)
    
    Public Property FUZZYDATEFORMAT() As Global.System.Activities.InArgument(Of String)
    
    Public Property MONTHDAYFORMAT() As Global.System.Activities.InArgument(Of String)
    
    Public Property CODETABLEUSEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property SIMPLEDATALISTUSEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property USEDEFAULTVALUEWHENBLANK() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property BATCHOWNERID() As Global.System.Activities.InArgument(Of String)
    
    Public Property SEARCHLISTUSEQUICKFIND() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess.ImportProcessEditForm2Data)
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = (Me.NAME.Get(context))
        End If
        If (Not (Me.DESCRIPTION.Expression) Is Nothing) Then
            fd.DESCRIPTION = (Me.DESCRIPTION.Get(context))
        End If
        If (Not (Me.IMPORTFILECLIENT.Expression) Is Nothing) Then
            fd.IMPORTFILECLIENT = (Me.IMPORTFILECLIENT.Get(context))
        End If
        If (Not (Me.IMPORTFILESERVER.Expression) Is Nothing) Then
            fd.IMPORTFILESERVER = (Me.IMPORTFILESERVER.Get(context))
        End If
        If (Not (Me.ORIGINALFILENAME.Expression) Is Nothing) Then
            fd.ORIGINALFILENAME = (Me.ORIGINALFILENAME.Get(context))
        End If
        If (Not (Me.BATCHTEMPLATEID.Expression) Is Nothing) Then
            fd.BATCHTEMPLATEID = (Me.BATCHTEMPLATEID.Get(context))
        End If
        If (Not (Me.DATEFORMAT.Expression) Is Nothing) Then
            fd.DATEFORMAT = (Me.DATEFORMAT.Get(context))
        End If
        If (Not (Me.FUZZYDATEFORMAT.Expression) Is Nothing) Then
            fd.FUZZYDATEFORMAT = (Me.FUZZYDATEFORMAT.Get(context))
        End If
        If (Not (Me.MONTHDAYFORMAT.Expression) Is Nothing) Then
            fd.MONTHDAYFORMAT = (Me.MONTHDAYFORMAT.Get(context))
        End If
        If (Not (Me.CODETABLEUSEID.Expression) Is Nothing) Then
            fd.CODETABLEUSEID = (Me.CODETABLEUSEID.Get(context))
        End If
        If (Not (Me.SIMPLEDATALISTUSEID.Expression) Is Nothing) Then
            fd.SIMPLEDATALISTUSEID = (Me.SIMPLEDATALISTUSEID.Get(context))
        End If
        If (Not (Me.USEDEFAULTVALUEWHENBLANK.Expression) Is Nothing) Then
            fd.USEDEFAULTVALUEWHENBLANK = (Me.USEDEFAULTVALUEWHENBLANK.Get(context))
        End If
        If (Not (Me.BATCHOWNERID.Expression) Is Nothing) Then
            fd.BATCHOWNERID = (Me.BATCHOWNERID.Get(context))
        End If
        If (Not (Me.SEARCHLISTUSEQUICKFIND.Expression) Is Nothing) Then
            fd.SEARCHLISTUSEQUICKFIND = (Me.SEARCHLISTUSEQUICKFIND.Get(context))
        End If
    End Sub
    
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess.ImportProcessEditForm2Data
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess.ImportProcessEditForm2.LoadData(provider, recordId)
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Import Process Edit Form 2"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edits an import business process."
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Import Process"
        End Get
    End Property
End Class
End Namespace
