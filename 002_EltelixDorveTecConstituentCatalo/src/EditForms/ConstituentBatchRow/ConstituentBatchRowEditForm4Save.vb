' Workflow activity for saving a Constituent Batch Row Edit Form 4 record, typed on that form's
' data class. It adds only a parameterless constructor and three fixed strings that name the data
' form template. All other behaviour comes from the inherited EditFormSave base.
Namespace EditForms.ConstituentBatchRow

<System.ComponentModel.DesignerAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm4 (Save)")>
Public NotInheritable Class ConstituentBatchRowEditForm4Save
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm4Data)

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Same template name that the matching load activity returns, so both activities point at one
    ''' data form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Batch Row Edit Form 4"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edit Dataform for Constituent batch records."
        End Get
    End Property

    ''' <summary>
    ''' Equals the record type the load activity reports.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Batch Row"
        End Get
    End Property

End Class

End Namespace
