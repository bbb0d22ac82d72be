Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Server

Namespace EditForms.CorrespondenceCode
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceCodeEditForm")>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <System.ComponentModel.DesignerAttribute(GetType(EditFormDesigner))>
    Public NotInheritable Class CorrespondenceCodeEditForm
        Inherits EditForm(Of CorrespondenceCodeEditFormData)
        ''' <summary>
        ''' Name
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        ''' <summary>
        ''' Description
        ''' </summary>
        Public Property DESCRIPTION As InArgument(Of String)

        ''' <summary>
        ''' Only arguments with an expression overwrite loaded values. A bound argument that
        ''' evaluates to Nothing sets its field to Nothing.
        ''' </summary>
        Protected Overloads Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As CorrespondenceCodeEditFormData)
            If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CorrespondenceCodeEditFormData

            ' Fully qualified because this activity has the same name as the web API client class.
            ' An unqualified call would resolve to this activity class.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode.CorrespondenceCodeEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        '''This form is for editing a correspondence code.
        ''' </summary>
        ''' <returns>The value returned will display in the Name column of the page where end users will view completed data forms.</returns>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' Same catalog text as the Load and Save activities for this form.
                Return "Correspondence Code Edit Form"
            End Get
        End Property

        ''' <summary>
        '''This form is for editing a correspondence code.
        ''' </summary>
        ''' <returns>The value returned will display in the Description textbox of the page where end users will view completed data forms.</returns>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a correspondence code."
            End Get
        End Property

        ''' <summary>
        '''This form is for editing a correspondence code.
        ''' </summary>
        ''' <returns>The value returned will display in the Record Type dropdown of the page where end users will view completed data forms.</returns>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Correspondence Code"
            End Get
        End Property

    End Class

End Namespace
