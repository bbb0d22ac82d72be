' Defines workflow activities that expose two catalog add forms for a business-process export of
' files grouped by a field's values. The first form's data carries OUTPUTPATH, COLUMNNAME and
' GROUPS. The second form's data adds EXPORTFORMAT and is tied to a "Business Process Export
' Context" record. For each form, load activities obtain a data object through the form's static
' LoadData call on a web service provider. Assign-values activities copy bound workflow input
' arguments onto an existing data object, and the combined AddForm classes override both steps.
' Every class reports fixed catalog metadata strings; persistence for the second form rests
' entirely on the AddFormSave base.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports System
Imports System.Activities

Namespace AddForms.BusinessProcess
    
    ''' <summary>
    ''' Assign-values activity for the first form: copies the three bound arguments onto a form data
    ''' object it receives, and never loads or saves by itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class BusinessProcessExportGroupFilesAddFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddFormData)
        
        ''' <summary>
        ''' Optional workflow input, evaluated only when an expression is bound to it; the same
        ''' holds for COLUMNNAME and GROUPS below.
        ''' </summary>
        Public Property OUTPUTPATH As System.Activities.InArgument(Of String)
        
        Public Property COLUMNNAME As System.Activities.InArgument(Of String)
        
        Public Property GROUPS As System.Activities.InArgument(Of String)
        
        ''' <summary>
        ''' Each field is guarded separately, so any subset of the three arguments may be bound. For
        ''' example, if OUTPUTPATH and GROUPS are bound but COLUMNNAME is not, fd.COLUMNNAME keeps
        ''' the value it had on entry. The other two fields are overwritten with the evaluated
        ''' results, even when those results are Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddFormData)
            
            ' The test reads Expression on the argument object itself, so the property must hold
            ' an InArgument instance; an unbound but present argument is skipped rather than
            ' writing Nothing over loaded data.
            If Not OUTPUTPATH.Expression Is Nothing Then
                fd.OUTPUTPATH = OUTPUTPATH.Get(context)
            End If
            If Not COLUMNNAME.Expression Is Nothing Then
                fd.COLUMNNAME = COLUMNNAME.Get(context)
            End If
            If Not GROUPS.Expression Is Nothing Then
                fd.GROUPS = GROUPS.Get(context)
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Combined activity for the first form: it both loads data and applies bound argument values,
    ''' using the same field mapping as the assign-values class above.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner)),Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png","BusinessProcessExportGroupFilesAddForm")>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class BusinessProcessExportGroupFilesAddForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddFormData)
        
        Public Property OUTPUTPATH As System.Activities.InArgument(Of String)
        
        Public Property COLUMNNAME As System.Activities.InArgument(Of String)
        
        Public Property GROUPS As System.Activities.InArgument(Of String)
        
        ''' <summary>
        ''' Same mapping as BusinessProcessExportGroupFilesAddFormAssignValues; a field added to the
        ''' form data has to be added to both methods to be settable from either activity.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddFormData)
            
            If Not OUTPUTPATH.Expression Is Nothing Then
                fd.OUTPUTPATH = OUTPUTPATH.Get(context)
            End If
            If Not COLUMNNAME.Expression Is Nothing Then
                fd.COLUMNNAME = COLUMNNAME.Get(context)
            End If
            If Not GROUPS.Expression Is Nothing Then
                fd.GROUPS = GROUPS.Get(context)
            End If
        End Sub
        
        ''' <summary>
        ''' contextRecordId is accepted but not passed on, because this form's LoadData takes only
        ''' the provider; that matches the empty context record type reported below.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddFormData
            ' Delegates to the shared static LoadData on the web API client form class, which is a
            ' different type from this activity despite the matching name.
            Dim data As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddFormData = Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm.LoadData(provider)
            Return data
        End Function
        
        ''' <summary>
        ''' Fixed catalog metadata; the four CatalogSpec properties of each class only return
        ''' literals and take no part in loading or assigning.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Business Process Export Group Files Add Form"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                ' The two literals are joined with & into one sentence; the line break falls
                ' inside a word and adds no space.
                Return "Specifies options for downloading files grouped by values in a field for a business pr"& _ 
                    "ocess export."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Business Process"
            End Get
        End Property
        
        ''' <summary>
        ''' Empty string, since the first form loads without a context record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Save activity for the second form; apart from its four metadata strings, all behavior comes
    ''' from the AddFormSave base for the form-2 data type.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner)),Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png","BusinessProcessExportGroupFilesAddForm2 (Save)")>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class BusinessProcessExportGroupFilesAddForm2Save
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm2Data)
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Business Process Export Group Files Add Form 2"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Specifies options for downloading files grouped by values in a field for a business pr"& _ 
                    "ocess export."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Business Process"
            End Get
        End Property
        
        ''' <summary>
        ''' Names the context record type whose identifier the form-2 load calls pass through as
        ''' contextRecordId.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Business Process Export Context"
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Load-only activity for the second form; it returns a data object, and filling it from
    ''' workflow arguments is left to the assign-values activity.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner)),Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png","BusinessProcessExportGroupFilesAddForm2 (Load)"),System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
    Public NotInheritable Class BusinessProcessExportGroupFilesAddForm2Load
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm2Data)
        
        ''' <summary>
        ''' Unlike the first form, the context record identifier is forwarded, so the loaded
        ''' defaults depend on which export context record is given.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm2Data
            Dim data As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm2Data = Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm2.LoadData(provider, contextRecordId)
            Return data
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Business Process Export Group Files Add Form 2"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Specifies options for downloading files grouped by values in a field for a business pr"& _ 
                    "ocess export."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Business Process"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Business Process Export Context"
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Assign-values activity for the second form; it carries toolbox information but no designer
    ''' attribute, unlike the load, save and combined classes.
    ''' </summary>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png","BusinessProcessExportGroupFilesAddForm2 (Assign Values)"),System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class BusinessProcessExportGroupFilesAddForm2AssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm2Data)
        
        Public Property OUTPUTPATH As System.Activities.InArgument(Of String)
        
        Public Property COLUMNNAME As System.Activities.InArgument(Of String)
        
        Public Property GROUPS As System.Activities.InArgument(Of String)
        
        ''' <summary>
        ''' Fourth optional field, present only on the second form's data type, and handled by the
        ''' same bound-expression guard as the other three.
        ''' </summary>
        Public Property EXPORTFORMAT As System.Activities.InArgument(Of String)
        
        ''' <summary>
        ''' Same pattern as the first form with one more guarded field; the four checks are
        ''' independent, so their order has no effect on the result.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm2Data)
            
            If Not OUTPUTPATH.Expression Is Nothing Then
                fd.OUTPUTPATH = OUTPUTPATH.Get(context)
            End If
            If Not COLUMNNAME.Expression Is Nothing Then
                fd.COLUMNNAME = COLUMNNAME.Get(context)
            End If
            If Not GROUPS.Expression Is Nothing Then
                fd.GROUPS = GROUPS.Get(context)
            End If
            ' Skipped when unbound, leaving whatever export format the loaded data already held.
            If Not EXPORTFORMAT.Expression Is Nothing Then
                fd.EXPORTFORMAT = EXPORTFORMAT.Get(context)
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Combined activity for the second form: it loads with the context record identifier and then
    ''' applies any of the four bound arguments.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner)),Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png","BusinessProcessExportGroupFilesAddForm2"),System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class BusinessProcessExportGroupFilesAddForm2
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm2Data)
        
        Public Property OUTPUTPATH As System.Activities.InArgument(Of String)
        
        Public Property COLUMNNAME As System.Activities.InArgument(Of String)
        
        Public Property GROUPS As System.Activities.InArgument(Of String)
        
        Public Property EXPORTFORMAT As System.Activities.InArgument(Of String)
        
        ''' <summary>
        ''' Kept identical to BusinessProcessExportGroupFilesAddForm2AssignValues, so both
        ''' activities map arguments to fields in the same way.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm2Data)
            
            If Not OUTPUTPATH.Expression Is Nothing Then
                fd.OUTPUTPATH = OUTPUTPATH.Get(context)
            End If
            If Not COLUMNNAME.Expression Is Nothing Then
                fd.COLUMNNAME = COLUMNNAME.Get(context)
            End If
            If Not GROUPS.Expression Is Nothing Then
                fd.GROUPS = GROUPS.Get(context)
            End If
            If Not EXPORTFORMAT.Expression Is Nothing Then
                fd.EXPORTFORMAT = EXPORTFORMAT.Get(context)
            End If
        End Sub
        
        ''' <summary>
        ''' Identical to the load-only activity's call, so both return data loaded for the same
        ''' provider and context record.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm2Data
            Dim data As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm2Data = Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm2.LoadData(provider, contextRecordId)
            Return data
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Business Process Export Group Files Add Form 2"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Specifies options for downloading files grouped by values in a field for a business pr"& _ 
                    "ocess export."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Business Process"
            End Get
        End Property
        
        ''' <summary>
        ''' Matches the load and save classes, so all form-2 activities report the same context
        ''' record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Business Process Export Context"
            End Get
        End Property
    End Class
End Namespace
