' Provides the save half of the second correspondence preprocess edit form, over the same data
' type as the load activity. It adds nothing beyond catalog metadata, so any other behaviour comes
' from EditFormSave(Of CorrespondencePreprocessEditForm2Data).
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CorrespondenceProcess
    ''' <summary>
    ''' Uses a different toolbox image and label from the load activity, so the two halves can be
    ''' told apart in the toolbox.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondencePreprocessEditForm2 (Save)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class CorrespondencePreprocessEditForm2Save
        Inherits EditFormSave(Of CorrespondencePreprocessEditForm2Data)

        ''' <summary>
        ''' These three strings match the load activity word for word, so a change to one should be
        ''' made to both.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Correspondence Preprocess Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a correspondence process parameter set immediately before the process is started."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Correspondence Process"
            End Get
        End Property

    End Class
End Namespace
