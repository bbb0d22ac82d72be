' Workflow activity for the business process export multiple files add form, typed over its form
' data class. Four string input arguments carry the output path, column name, file prefix and
' export format. AssignValuesToFormData copies each argument into the form data only when the
' workflow has bound an expression to it. ExecuteDataFormLoad fetches the form data through
' LoadData using the web service provider alone. The catalog spec properties return fixed strings
' that identify the form and its record type.
Option Explicit On
Option Strict On

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.BusinessProcess

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(AddFormDesigner))> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BusinessProcessExportMultipleFilesAddForm")> _
Public NotInheritable Class BusinessProcessExportMultipleFilesAddForm
    Inherits AddForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportMultipleFilesAddFormData)

    ''' <summary>
    ''' Each of these four arguments maps one-to-one onto a form data field of the same name in
    ''' AssignValuesToFormData.
    ''' </summary>
    Public Property OUTPUTPATH As InArgument(Of String)

    Public Property COLUMNNAME As InArgument(Of String)

    Public Property FILEPREFIX As InArgument(Of String)

    Public Property EXPORTFORMAT As InArgument(Of String)


    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportMultipleFilesAddFormData)
        ' Testing Expression, not the evaluated value, separates an unbound argument from a bound
        ' one. An unbound argument leaves fd's field as passed in, while a bound expression that
        ' yields Nothing still overwrites it.
        If OUTPUTPATH.Expression IsNot Nothing Then
            fd.OUTPUTPATH = OUTPUTPATH.Get(context)
        End If

        If COLUMNNAME.Expression IsNot Nothing Then
            fd.COLUMNNAME = COLUMNNAME.Get(context)
        End If

        If FILEPREFIX.Expression IsNot Nothing Then
            fd.FILEPREFIX = FILEPREFIX.Get(context)
        End If

        If EXPORTFORMAT.Expression IsNot Nothing Then
            fd.EXPORTFORMAT = EXPORTFORMAT.Get(context)
        End If

    End Sub

    ''' <summary>
    ''' contextRecordId is not forwarded to LoadData, which fits the empty context record type
    ''' returned below.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportMultipleFilesAddFormData
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportMultipleFilesAddForm.LoadData(provider)
    End Function


    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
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
            ' An empty string means this form takes no context record.
            Return ""
        End Get
    End Property


End Class

End Namespace
