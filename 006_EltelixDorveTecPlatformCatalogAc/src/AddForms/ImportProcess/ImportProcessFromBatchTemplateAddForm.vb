' Workflow activity that adds an import process in one step: it loads the add-form data for a
' batch instance record through the web API client and lets a workflow overwrite selected fields
' from bound input arguments. ExecuteDataFormLoad fetches an
' ImportProcessFromBatchTemplateAddFormData, and AssignValuesToFormData copies bound InArgument
' values into such an object. The four catalog properties describe the form with fixed strings.
' The designer and toolbox attributes tie the class to AddFormDesigner and an embedded toolbox
' image.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportProcess
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ImportProcess
  ''' <summary>
  ''' Adds an import business process to the database.
  ''' </summary>
  <Designer(GetType(AddFormDesigner))> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportProcessFromBatchTemplateAddForm")> _
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ImportProcessFromBatchTemplateAddForm
  Inherits AddForm(Of ImportProcessFromBatchTemplateAddFormData)

    ''' <summary>
    ''' Each InArgument matches the same-named field of ImportProcessFromBatchTemplateAddFormData,
    ''' and leaving one unbound in the designer means that field is not touched.
    ''' </summary>
    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    Public Property IMPORTFILECLIENT As InArgument(Of String)
    Public Property FILENAME As InArgument(Of String)
    Public Property IMPORTFILESERVER As InArgument(Of String)
    Public Property ORIGINALFILENAME As InArgument(Of String)
    Public Property DATEFORMAT As InArgument(Of String)
    Public Property FUZZYDATEFORMAT As InArgument(Of String)
    Public Property MONTHDAYFORMAT As InArgument(Of String)
    ''' <summary>
    ''' Nullable argument types let a bound expression that evaluates to Nothing clear the field,
    ''' which is different from leaving the argument unbound.
    ''' </summary>
    Public Property CODETABLEUSEID As InArgument(Of System.Nullable(Of Boolean))
    Public Property SIMPLEDATALISTUSEID As InArgument(Of System.Nullable(Of Boolean))
    Public Property USEDEFAULTVALUEWHENBLANK As InArgument(Of System.Nullable(Of Boolean))
    Public Property BATCHOWNERID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SEARCHLISTUSEQUICKFIND As InArgument(Of System.Nullable(Of Boolean))
    Public Property ADDNEWCODETABLEENTRIES As InArgument(Of System.Nullable(Of Boolean))
    Public Property TREATFIRSTROWASHEADER As InArgument(Of System.Nullable(Of Boolean))
    Public Property SITEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SITEREQUIRED As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Copies values from bound arguments into fd one field at a time, in declaration order. The
    ''' test is on Expression, not on the evaluated value, so a field keeps whatever fd already
    ''' holds unless the workflow gave that argument an expression.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ImportProcessFromBatchTemplateAddFormData)
      If NAME.Expression IsNot Nothing Then
        fd.NAME = NAME.Get(context)
      End If
      If DESCRIPTION.Expression IsNot Nothing Then
        fd.DESCRIPTION = DESCRIPTION.Get(context)
      End If
      If IMPORTFILECLIENT.Expression IsNot Nothing Then
        fd.IMPORTFILECLIENT = IMPORTFILECLIENT.Get(context)
      End If
      If FILENAME.Expression IsNot Nothing Then
        fd.FILENAME = FILENAME.Get(context)
      End If
      If IMPORTFILESERVER.Expression IsNot Nothing Then
        fd.IMPORTFILESERVER = IMPORTFILESERVER.Get(context)
      End If
      If ORIGINALFILENAME.Expression IsNot Nothing Then
        fd.ORIGINALFILENAME = ORIGINALFILENAME.Get(context)
      End If
      If DATEFORMAT.Expression IsNot Nothing Then
        fd.DATEFORMAT = DATEFORMAT.Get(context)
      End If
      If FUZZYDATEFORMAT.Expression IsNot Nothing Then
        fd.FUZZYDATEFORMAT = FUZZYDATEFORMAT.Get(context)
      End If
      If MONTHDAYFORMAT.Expression IsNot Nothing Then
        fd.MONTHDAYFORMAT = MONTHDAYFORMAT.Get(context)
      End If
      If CODETABLEUSEID.Expression IsNot Nothing Then
        fd.CODETABLEUSEID = CODETABLEUSEID.Get(context)
      End If
      If SIMPLEDATALISTUSEID.Expression IsNot Nothing Then
        fd.SIMPLEDATALISTUSEID = SIMPLEDATALISTUSEID.Get(context)
      End If
      If USEDEFAULTVALUEWHENBLANK.Expression IsNot Nothing Then
        fd.USEDEFAULTVALUEWHENBLANK = USEDEFAULTVALUEWHENBLANK.Get(context)
      End If
      ' Example: with BATCHOWNERID bound to an expression yielding Nothing, fd.BATCHOWNERID
      ' becomes Nothing, and with it unbound, fd.BATCHOWNERID keeps its prior Guid.
      If BATCHOWNERID.Expression IsNot Nothing Then
        fd.BATCHOWNERID = BATCHOWNERID.Get(context)
      End If
      If SEARCHLISTUSEQUICKFIND.Expression IsNot Nothing Then
        fd.SEARCHLISTUSEQUICKFIND = SEARCHLISTUSEQUICKFIND.Get(context)
      End If
      If ADDNEWCODETABLEENTRIES.Expression IsNot Nothing Then
        fd.ADDNEWCODETABLEENTRIES = ADDNEWCODETABLEENTRIES.Get(context)
      End If
      If TREATFIRSTROWASHEADER.Expression IsNot Nothing Then
        fd.TREATFIRSTROWASHEADER = TREATFIRSTROWASHEADER.Get(context)
      End If
      If SITEID.Expression IsNot Nothing Then
        fd.SITEID = SITEID.Get(context)
      End If
      If SITEREQUIRED.Expression IsNot Nothing Then
        fd.SITEREQUIRED = SITEREQUIRED.Get(context)
      End If
    End Sub
    ''' <summary>
    ''' Loads the starting form data by passing the web service provider and the context record ID
    ''' straight to the web API client's LoadData, and no input arguments are read here.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ImportProcessFromBatchTemplateAddFormData
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportProcess.ImportProcessFromBatchTemplateAddForm.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' These four strings are fixed catalog metadata, and the description repeats the class summary
    ''' text, so edit the two together.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Import Process From Batch Template Add Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Adds an import business process to the database."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Import Process"
      End Get
    End Property
    ''' <summary>
    ''' Names Batch Instance as the context record type, and the contextRecordId handed to LoadData
    ''' above is the ID of that kind of record.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Batch Instance"
      End Get
    End Property
  End Class
End Namespace
