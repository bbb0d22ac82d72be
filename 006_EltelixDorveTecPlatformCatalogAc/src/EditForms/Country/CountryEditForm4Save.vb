Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.Country
''' <summary>
''' Declares no fields or logic of its own, only the form 4 spec identity. These values match
''' CountryEditForm4Load, which shares CountryEditForm4Data.
''' </summary>
<Designer(GetType(EditFormSaveDesigner))>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CountryEditForm4 (Save)")>
Public NotInheritable Class CountryEditForm4Save
Inherits EditFormSave(Of CountryEditForm4Data)

    ''' <summary>
    ''' Overrides the base class's spec name with a constant, so every instance of this activity
    ''' reports the same name no matter which country data it saves.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Country Edit Form 4"
        End Get
    End Property

    ''' <summary>
    ''' Returns a fixed description string; editing it changes only this text, not the
    ''' CountryEditForm4Data type bound through the generic base.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit DataForm Template for Country records"
        End Get
    End Property

    ''' <summary>
    ''' The record type is also a constant, returned unchanged on every call, separate from the
    ''' generic argument in the Inherits clause.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Country"
        End Get
    End Property
End Class
End Namespace
