' Workflow activity that saves InteractionAddForm2Data through the AddFormSave base class. It adds
' no arguments or methods of its own, only the four catalog spec strings, and the save itself is
' done by the base class.
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Interaction

''' <summary>
''' The Designer attribute selects AddFormSaveDesigner, and the toolbox entry is labelled
''' InteractionAddForm2 (Save), using the same icon resource as InteractionAddForm.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.DocumentationRules", "SA1600")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner)), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
      "InteractionAddForm2 (Save)")> _
Public NotInheritable Class InteractionAddForm2Save
    Inherits AddFormSave(Of WebApiClient.AddForms.Interaction.InteractionAddForm2Data)


    ''' <summary>
    ''' return 'Interaction Add Form 2'
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Interaction Add Form 2"
        End Get
    End Property

    ''' <summary>
    ''' return 'Add dataform for interaction records. '
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            ' Same text, trailing space included, as CatalogSpecDescription in
            ' InteractionAddForm2Load.
            Return "Add dataform for interaction records. "
        End Get
    End Property
    ''' <summary>
    ''' return Record Type Interaction
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Interaction"
        End Get
    End Property
    ''' <summary>
    ''' return 'Constituent'
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            ' Constituent is also the context record type of the load activity for this form.
            Return "Constituent"
        End Get
    End Property
End Class
End Namespace
