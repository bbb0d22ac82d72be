#Region "Generated code.  Do not modify."
Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address

Namespace EditForms.Address

    <GeneratedCode("BBMetalWeb", "2010.4.02.0"),
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "AddressEditForm3 (Load)")>
    <Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class AddressEditForm3Load
        Inherits EditFormLoad(Of AddressEditForm3Data)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm3Data
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm3.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Address Edit Form 3"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to edit an address."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Address"
            End Get
        End Property

    End Class

End Namespace
#End Region
