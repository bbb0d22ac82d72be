' Save activity for the constituent Social Security Number edit form whose own code supplies only
' catalog metadata. The rest comes from EditFormSave(Of
' ConstituentSocialSecurityNumberEditFormData). It declares no SSN argument of its own; only the
' combined and assign activities take one.
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent
    ''' <summary>
    ''' The label ends in (Save), and the designer type is EditFormSaveDesigner.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(
        GetType(ActivityToolboxInfoAttribute),
         "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
       "ConstituentSocialSecurityNumberEditForm (Save)")>
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class ConstituentSocialSecurityNumberEditFormSave
        Inherits EditFormSave(Of ConstituentSocialSecurityNumberEditFormData)

#Region "Constituent Social Security Number Edit Form"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Social Security Number Edit Form"
            End Get
        End Property

        ''' <summary>
        ''' Identical to the description in the Load and combined edit activities.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This data form template allows editing of a constituent's Social Security Number (be sure to secure access to this form)."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
#End Region

    End Class
End Namespace
