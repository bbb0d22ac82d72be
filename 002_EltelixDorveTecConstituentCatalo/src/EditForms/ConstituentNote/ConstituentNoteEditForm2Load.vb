' Defines a load-only workflow activity: given a record id, it returns
' ConstituentNoteEditForm2Data fetched through the web API client, with no argument overlay. Its
' catalog name, description and record type match ConstituentNoteEditForm2 and
' ConstituentNoteEditForm2Save, so all three are catalogued as the same form.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentNote
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentNoteEditForm2 (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class ConstituentNoteEditForm2Load
        Inherits EditFormLoad(Of ConstituentNoteEditForm2Data)

        ''' <summary>
        ''' Delegates to the client's shared LoadData with the provider and record id; context is
        ''' not used. The qualified name keeps the call on the client class, because this
        ''' namespace's own ConstituentNoteEditForm2 activity would otherwise take precedence over
        ''' the imported one.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad( _
              context As CodeActivityContext, _
              provider As DorveTecWebServiceProvider, _
              recordId As String) As ConstituentNoteEditForm2Data
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote.ConstituentNoteEditForm2.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Note Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is for editing a given constituent's note."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Note"
            End Get
        End Property

    End Class
End Namespace
