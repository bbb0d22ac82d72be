' Workflow activity for the save step of the name format edit. It adds no arguments or methods and
' overrides only the three spec strings, so all save behaviour comes from EditFormSave(Of
' ConstituentNameFormatEditFormData).
Option Strict Off
Option Explicit On

Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormat

Namespace EditForms.NameFormat
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNameFormatEditForm (Save)")> _
<Global.System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
Public NotInheritable Class ConstituentNameFormatEditFormSave
    Inherits EditFormSave(Of ConstituentNameFormatEditFormData)


#Region "Code Snippet copied from template"

    ''' <summary>
    ''' The name, description and record type are identical to those in the Load activity and the
    ''' combined edit form, so a change here should be made in both of those as well.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Name Format Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform edits a constituent's name format."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Name Format"
        End Get
    End Property

#End Region

End Class
End Namespace
