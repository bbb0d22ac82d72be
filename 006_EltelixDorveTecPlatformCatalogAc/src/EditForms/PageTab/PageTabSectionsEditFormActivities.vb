' Save and Load workflow activities for the page tab sections edit form, typed on
' PageTabSectionsEditFormData; this form has no Assign Values or combined activity. Load returns
' whatever the web API client's LoadData gives for a record id. Save contributes only catalog text
' to EditFormSave, and both activities must report the same name, description and record type.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Diagnostics
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageTab
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel

Namespace EditForms.PageTab


    ''' <summary>
    ''' Overrides nothing but catalog metadata, so its save behaviour is entirely that of the base
    ''' class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
     DebuggerNonUserCodeAttribute(),
     Designer(GetType(EditFormSaveDesigner)),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageTabSectionsEditForm (Save)")>
    Public NotInheritable Class PageTabSectionsEditFormSave
        Inherits EditFormSave(Of PageTabSectionsEditFormData)

        ''' <summary>
        ''' Kept word for word equal to the Load activity's values below.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Tab Sections Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the sections for the given page tab."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Page Tab"
            End Get
        End Property

    End Class


    ''' <summary>
    ''' Takes no XML argument and applies no workflow values, so the data it loads is returned
    ''' unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0"),
     DebuggerNonUserCodeAttribute(),
     Designer(GetType(EditFormLoadDesigner)),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PageTabSectionsEditForm (Load)")>
    Public NotInheritable Class PageTabSectionsEditFormLoad
        Inherits EditFormLoad(Of PageTabSectionsEditFormData)

        ''' <summary>
        ''' Loads the form data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PageTabSectionsEditFormData
            ' The activity class of the same name in this namespace would capture the short name,
            ' so the client class is named in full.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageTab.PageTabSectionsEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Must stay identical to the Save activity's name so both describe the same form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Tab Sections Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the sections for the given page tab."
            End Get
        End Property

        ''' <summary>
        ''' The record type is the page tab itself, matching the description's 'given page tab',
        ''' because the sections being edited belong to a tab record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Page Tab"
            End Get
        End Property

    End Class


End Namespace
