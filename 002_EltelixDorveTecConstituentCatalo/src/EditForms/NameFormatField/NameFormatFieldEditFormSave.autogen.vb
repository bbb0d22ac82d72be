' Workflow activity for saving name format field data. It declares no arguments or methods and
' overrides only the three spec strings, so the save itself comes entirely from EditFormSave(Of
' NameFormatFieldEditFormData).
Option Strict Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormatField

Namespace EditForms.NameFormatField
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "NameFormatFieldEditForm (Save)")> _
<Global.System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
Public NotInheritable Class NameFormatFieldEditFormSave
    Inherits EditFormSave(Of NameFormatFieldEditFormData)


#Region "Code Snippet copied from template"

    ''' <summary>
    ''' The name, description and record type are identical to NameFormatFieldEditFormLoad's, so an
    ''' edit here needs the same edit there.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Name Format Field Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Used for editing the given Name Format Field"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Name Format Field"
        End Get
    End Property

#End Region

End Class
End Namespace
