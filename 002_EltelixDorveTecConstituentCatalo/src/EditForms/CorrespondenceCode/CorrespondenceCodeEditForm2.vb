Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Server

Namespace EditForms.CorrespondenceCode
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceCodeEditForm2")>
    <System.ComponentModel.DesignerAttribute(GetType(EditFormDesigner))>
    Public NotInheritable Class CorrespondenceCodeEditForm2
        Inherits EditForm(Of CorrespondenceCodeEditForm2Data)
        ''' <summary>
        ''' Name
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        ''' <summary>
        ''' Description
        ''' </summary>
        Public Property DESCRIPTION As InArgument(Of String)
        ''' <summary>
        ''' Category Code
        ''' </summary>
        Public Property CATEGORYCODEID As InArgument(Of Global.System.Nullable(Of Guid))

        ''' <summary>
        ''' Only bound arguments overwrite loaded values. Binding CATEGORYCODEID to an expression
        ''' that yields Nothing sets it to Nothing.
        ''' </summary>
        Protected Overloads Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As CorrespondenceCodeEditForm2Data)
            If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
            If CATEGORYCODEID.Expression IsNot Nothing Then fd.CATEGORYCODEID = CATEGORYCODEID.Get(context)
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CorrespondenceCodeEditForm2Data

            ' Fully qualified because this activity shares its name with the web API client class.
            ' Unqualified, the call would resolve to this class.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode.CorrespondenceCodeEditForm2.LoadData(provider, recordId)
        End Function

#Region "CatalogRecordInfo"

        ''' <summary>
        '''This form is for editing a correspondence code.
        ''' </summary>
        ''' <returns>The value returned will display in the Name column of the page where end users will view completed data forms.</returns>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' The "2" keeps this name distinct from the first form. The description and record
                ' type are the same as that form's.
                Return "Correspondence Code Edit Form 2"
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

#End Region

    End Class

End Namespace
