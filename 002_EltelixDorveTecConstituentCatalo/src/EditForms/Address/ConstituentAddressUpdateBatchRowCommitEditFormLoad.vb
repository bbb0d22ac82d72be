Namespace EditForms.Address
''' <summary>
''' ConstituentAddressUpdateBatchRowCommitEditFormLoad is a load-only activity. It derives from
''' EditFormLoad over the batch row commit form data and declares no inputs. Its behavior is the
''' data fetch below plus catalog metadata. Its toolbox label ends in "(Load)" and it uses
''' EditFormLoadDesigner.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentAddressUpdateBatchRowCommitEditForm (Load)")> _
<Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
Public NotInheritable Class ConstituentAddressUpdateBatchRowCommitEditFormLoad
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentAddressUpdateBatchRowCommitEditFormData)

    ''' <summary>
    ''' Loads form data for recordId through the web API client. No inputs are copied, since this
    ''' class declares none.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentAddressUpdateBatchRowCommitEditFormData

        ' The client class is named by its full Global path because this file has no Imports.
        ' Whatever LoadData returns for recordId is passed back unchanged.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentAddressUpdateBatchRowCommitEditForm.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' Name, description and record type match the Save activity. Edit both together.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Address Update Batch Row Commit Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            ' Returned as a fixed literal on every call; no record data feeds it.
            Return "Updates an address record in the system from a given batch."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Address"
        End Get
    End Property

End Class

End Namespace
