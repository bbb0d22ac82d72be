Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace EditForms.ConstituentBatchRow
    '''<summary>
    '''Used to save data when validating addresses.
    '''</summary>
    <Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner)), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchAddressValidationEditDataForm (Save)")> _
    Public NotInheritable Class ConstituentBatchAddressValidationEditDataFormSave
        Inherits EditFormSave(Of ConstituentBatchAddressValidationEditDataFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Address Validation Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to retrieve and save data when validating addresses."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property
    End Class

End Namespace
