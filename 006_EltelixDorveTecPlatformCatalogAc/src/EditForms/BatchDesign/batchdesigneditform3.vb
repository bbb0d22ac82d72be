Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports wa = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign

Namespace EditForms.BatchDesign
''' <summary>
'''BatchDesignEditForm3 activity.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchDesignEditForm3")> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(EditFormDesigner))> _
Public NotInheritable Class BatchDesignEditForm3
    Inherits EditForm(Of wa.BatchDesignEditForm3Data)
    ''' <summary>
    ''' Gets or sets BatchDesignEditForm3 NAME.  Name of the template. Will show in the template library list.
    ''' </summary>
    Public Property NAME() As InArgument(Of String)
    ''' <summary>
    ''' Gets or sets BatchDesignEditForm3 DESCRIPTION.  Text description of the template.
    ''' </summary>
    Public Property DESCRIPTION() As InArgument(Of String)
    ''' <summary>
    ''' Gets or sets BatchDesignEditForm3 BATCHWORKFLOWID.  ID of the batch workflow.
    ''' </summary>
    Public Property BATCHWORKFLOWID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' Gets or sets BatchDesignEditForm3 BATCHFIELDS.  XML that houses the definition of which fields are visible in which tabs and which fields are editable.
    ''' </summary>
    Public Property BATCHFIELDS() As InArgument(Of String)
    ''' <summary>
    ''' Gets or sets BatchDesignEditForm3 SITEID.  ID of the site in which the batch record was created.
    ''' </summary>
    Public Property SITEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' Only arguments bound to an expression are copied. An unbound argument leaves the field as
    ''' loaded, so a workflow can change one field without clearing the others.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As wa.BatchDesignEditForm3Data)
        If NAME.Expression IsNot Nothing Then
            fd.NAME = NAME.Get(context)
        End If
        If DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If
        ' A bound argument that evaluates to Nothing still overwrites the field. Binding
        ' BATCHWORKFLOWID or SITEID to an empty value sets it to null instead of keeping the
        ' loaded ID.
        If BATCHWORKFLOWID.Expression IsNot Nothing Then
            fd.BATCHWORKFLOWID = BATCHWORKFLOWID.Get(context)
        End If
        ' BATCHFIELDS is copied as a plain string, and nothing here checks that it holds
        ' well-formed XML.
        If BATCHFIELDS.Expression IsNot Nothing Then
            fd.BATCHFIELDS = BATCHFIELDS.Get(context)
        End If
        If SITEID.Expression IsNot Nothing Then
            fd.SITEID = SITEID.Get(context)
        End If
    End Sub
    ''' <summary>
    ''' The record ID is handed to the web service as given. The data it returns is what
    ''' AssignValuesToFormData then edits before saving.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As wa.BatchDesignEditForm3Data
        Return wa.BatchDesignEditForm3.LoadData(provider, recordId)
    End Function
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' This activity returns these three fixed strings on every call, and they name the
            ' catalog spec it edits.
            Return "Batch Design Edit Form 3"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform template for adding Batch Templates. Replaced by Batch Template Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch Design"
        End Get
    End Property
End Class
End Namespace
