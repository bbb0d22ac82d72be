Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports System
Imports System.Activities

Namespace AddForms.BusinessProcess
    
    ''' <summary>
    ''' Save activity for the multiple-files form. Its spec name, description and record types match
    ''' those of BusinessProcessExportMultipleFilesAddFormLoad.
    ''' </summary>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png","BusinessProcessExportMultipleFilesAddForm (Save)"),System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner)),System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class BusinessProcessExportMultipleFilesAddFormSave
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportMultipleFilesAddFormData)
        
        ''' <summary>
        ''' The Save activity's four spec properties repeat the Load activity's literals word for
        ''' word, so a change to any of them must be made in both classes to keep the two activities
        ''' describing the same form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Business Process Export Multiple Files Add Form"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                ' This is the same description text that the Load activity returns.
                Return "Specifies options for downloading multiple files for a business process export."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' The record type is "Business Process", while the context record type below is
                ' empty.
                Return "Business Process"
            End Get
        End Property
        
        ''' <summary>
        ''' Empty: this form has no context record type. That fits the load step, which calls
        ''' LoadData without contextRecordId.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The Load activity is typed on the same form-data class as the Save and Assign Values
    ''' activities, so the object it returns is of the type those activities accept.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner)),Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png","BusinessProcessExportMultipleFilesAddForm (Load)"),System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
    Public NotInheritable Class BusinessProcessExportMultipleFilesAddFormLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportMultipleFilesAddFormData)
        
        ''' <summary>
        ''' contextRecordId is ignored. The form data is loaded from the provider alone.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportMultipleFilesAddFormData
            ' LoadData is a shared method on the Web API client form class and takes only the
            ' provider, so nothing from the workflow's current record reaches the request.
            Dim data As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportMultipleFilesAddFormData = Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportMultipleFilesAddForm.LoadData(provider)
            ' The result is passed back with no null check or change, so whatever LoadData
            ' returns, including Nothing, goes straight to the base class.
            Return data
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' The spec name, description and record types below mirror the Save class, so keep
                ' them in step with it.
                Return "Business Process Export Multiple Files Add Form"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Specifies options for downloading multiple files for a business process export."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Business Process"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                ' An empty context record type matches ExecuteDataFormLoad ignoring
                ' contextRecordId, since this form has no record to load against.
                Return ""
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Assign activity for the multiple-files form. It has FILEPREFIX where the group-files forms
    ''' have GROUPS, alongside OUTPUTPATH, COLUMNNAME and EXPORTFORMAT.
    ''' </summary>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png","BusinessProcessExportMultipleFilesAddForm (Assign Values)"),System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class BusinessProcessExportMultipleFilesAddFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportMultipleFilesAddFormData)
        
        ''' <summary>
        ''' Each InArgument shares its name with the form-data field it writes, so OUTPUTPATH here
        ''' sets fd.OUTPUTPATH.
        ''' </summary>
        Public Property OUTPUTPATH As System.Activities.InArgument(Of String)
        
        Public Property COLUMNNAME As System.Activities.InArgument(Of String)
        
        ''' <summary>
        ''' FILEPREFIX is the field this multiple-files form has in place of GROUPS.
        ''' </summary>
        Public Property FILEPREFIX As System.Activities.InArgument(Of String)
        
        Public Property EXPORTFORMAT As System.Activities.InArgument(Of String)
        
        ''' <summary>
        ''' fd arrives already filled and is changed in place; the Sub returns nothing, so the
        ''' caller sees the changes only through the same object reference.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportMultipleFilesAddFormData)
            
            ' Only arguments bound to an expression overwrite the loaded field. An unbound one
            ' keeps its value rather than being set to Nothing. The blocks write separate fields,
            ' so their order does not matter.
            If Not OUTPUTPATH.Expression Is Nothing Then
                ' Get evaluates the bound expression in the current activity context, so a bound
                ' expression that yields Nothing still overwrites the field. For example, if
                ' OUTPUTPATH is bound to "C:\out" and COLUMNNAME is unbound, only OUTPUTPATH
                ' changes and COLUMNNAME keeps its loaded value.
                fd.OUTPUTPATH = OUTPUTPATH.Get(context)
            End If
            If Not COLUMNNAME.Expression Is Nothing Then
                ' The column name is copied as the expression gives it, with no trimming or check
                ' that it is non-empty.
                fd.COLUMNNAME = COLUMNNAME.Get(context)
            End If
            If Not FILEPREFIX.Expression Is Nothing Then
                ' The file prefix is written as given, with no check on its value, so an empty
                ' string replaces the loaded prefix.
                fd.FILEPREFIX = FILEPREFIX.Get(context)
            End If
            If Not EXPORTFORMAT.Expression Is Nothing Then
                ' The export format is a plain string, and nothing here checks it against a set of
                ' allowed formats.
                fd.EXPORTFORMAT = EXPORTFORMAT.Get(context)
            End If
        End Sub
    End Class
End Namespace
