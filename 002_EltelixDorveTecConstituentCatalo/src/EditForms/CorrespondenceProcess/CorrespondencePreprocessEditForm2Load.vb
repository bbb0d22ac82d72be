' Provides the load half of the second correspondence preprocess edit form. It fetches
' CorrespondencePreprocessEditForm2Data for a record through the web API client. It declares no
' input arguments, so nothing is overlaid on the loaded data. Its data type and catalog strings
' are the same as the Save activity in the next file.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.CorrespondenceProcess
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CorrespondencePreprocessEditForm2 (Load)")>
    <Designer(GetType(EditFormLoadDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    Public NotInheritable Class CorrespondencePreprocessEditForm2Load

        Inherits EditFormLoad(Of CorrespondencePreprocessEditForm2Data)


        ''' <summary>
        ''' Hands the provider and record ID to the client form's LoadData and returns its result as
        ''' is.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CorrespondencePreprocessEditForm2Data
            ' Global qualification avoids a clash with a class of the same simple name in this
            ' namespace.
            Dim res = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm2.LoadData(provider, recordId)
            Return res
        End Function


        ''' <summary>
        ''' Identical to the name returned by CorrespondencePreprocessEditForm2Save, which pairs the
        ''' two activities under one spec.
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
