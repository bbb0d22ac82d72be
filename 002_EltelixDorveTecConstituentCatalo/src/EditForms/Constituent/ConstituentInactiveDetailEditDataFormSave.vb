' Declares the save activity for the constituent inactive detail edit data form. It is a sealed
' EditFormSave over ConstituentInactiveDetailEditDataFormData and adds only the three catalog spec
' strings. Its saving behaviour therefore comes entirely from the base class.
#Region " Imports "

Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace EditForms.Constituent

#Region " ConstituentInactiveDetailEditDataFormSave"

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInactiveDetailEditDataForm (Save)")>
    <Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class ConstituentInactiveDetailEditDataFormSave
        Inherits EditFormSave(Of ConstituentInactiveDetailEditDataFormData)

        ''' <summary>
        ''' The name, description and record type are returned as fixed strings. Changing them
        ''' changes how this activity describes its form, but not what its base class saves.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Inactive Detail Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Marks a constituent inactive and allows editing inactive reason. "
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

#End Region

End Namespace
