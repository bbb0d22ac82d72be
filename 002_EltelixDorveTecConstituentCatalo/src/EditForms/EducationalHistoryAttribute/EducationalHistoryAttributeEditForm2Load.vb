' Load half of the Form 2 pair: the workflow activity fetches an existing educational history
' attribute record by id and returns its form data, and the matching Save activity writes it back.
' It declares no input arguments of its own, only using the record id that the EditFormLoad base
' class passes to the override. Its catalog strings match the Save activity so both describe the
' same form.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistoryAttribute
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.EducationalHistoryAttribute
	''' <summary>
    ''' Data form for editing an educational history attributes.
	''' </summary>
    <Designer(GetType(EditFormLoadDesigner)), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
         "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
        "EducationalHistoryAttributeEditForm2 (Load)"), _
     System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
     Public NotInheritable Class EducationalHistoryAttributeEditForm2Load
        Inherits EditFormLoad(Of EducationalHistoryAttributeEditForm2Data)

        ''' <summary>
        ''' Delegates entirely to the web API client's LoadData for Form 2, passing the provider and
        ''' record id through unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, _
            provider As DorveTecWebServiceProvider, recordId As String) As EducationalHistoryAttributeEditForm2Data

            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistoryAttribute.EducationalHistoryAttributeEditForm2.LoadData(provider, recordId)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Educational History Attribute Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Data form for editing an educational history attributes."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Educational History Attribute"
            End Get
        End Property
    End Class
End Namespace
