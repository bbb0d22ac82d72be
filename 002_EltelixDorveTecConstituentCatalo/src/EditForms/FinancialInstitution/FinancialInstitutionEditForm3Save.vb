' Supplies the save step for Financial Institution Edit Form 3 as a workflow activity typed to
' FinancialInstitutionEditForm3Data. It adds no logic of its own and only returns the spec strings
' that identify the form.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution

Namespace EditForms.FinancialInstitution
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FinancialInstitutionEditForm3 (Save)")>
    <Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class FinancialInstitutionEditForm3Save
        Inherits EditFormSave(Of FinancialInstitutionEditForm3Data)

        ''' <summary>
        ''' These three values repeat FinancialInstitutionEditForm3Load's exactly. Change them
        ''' together so the load and save activities name the same catalog form and record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Financial Institution Edit Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a constituent financial institution."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Financial Institution"
            End Get
        End Property
    End Class
End Namespace
