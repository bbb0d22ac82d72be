Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Namespace AddForms.PageActionGroup
''' <summary>
''' Load step of the report action form. Unlike the Page loads, it forwards the context record id.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "PageActionGroupReportActionAddForm (Load)")>  _
<ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))>  _
Public NotInheritable Class PageActionGroupReportActionAddFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.PageActionGroup.PageActionGroupReportActionAddFormData)
    ''' <summary>
    ''' contextRecordId goes to LoadData together with the provider. The context record type
    ''' declared below is Report.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.PageActionGroup.PageActionGroupReportActionAddFormData
        ' The id is passed on exactly as the base class supplies it, with no check here for
        ' Nothing or an empty string, so any such value reaches LoadData unchanged.
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.PageActionGroup.PageActionGroupReportActionAddForm.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' These strings match those in PageActionGroupReportActionAddFormSave.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' Each of these properties returns a constant, so the metadata is identical for every
            ' instance and does not depend on the context record being loaded.
            Return "Page Action Group Report Action Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            ' The description is returned word for word as written, so any change to it here must
            ' also be made in the save step to keep the two matching.
            Return "Adds a the specified report as an action to the specified page."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            ' The record type is Page Action Group, written with spaces, while the context record
            ' type below names the parent record that the id at the load call refers to.
            Return "Page Action Group"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            ' Unlike the Page forms, which return an empty string, this names a context type,
            ' pairing with the contextRecordId that is forwarded to LoadData.
            Return "Report"
        End Get
    End Property

End Class

End Namespace
