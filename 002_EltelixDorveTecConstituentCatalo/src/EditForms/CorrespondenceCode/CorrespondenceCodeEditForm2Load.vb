Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.CorrespondenceCode
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
    <System.ComponentModel.DesignerAttribute(GetType(EditFormLoadDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CorrespondenceCodeEditForm2 (Load)")>
    Public NotInheritable Class CorrespondenceCodeEditForm2Load
        Inherits EditFormLoad(Of CorrespondenceCodeEditForm2Data)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CorrespondenceCodeEditForm2Data

            ' Fully qualified because the sibling activity CorrespondenceCodeEditForm2 sits in
            ' this namespace. Without it, that activity would be bound instead of the web API
            ' client class.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode.CorrespondenceCodeEditForm2.LoadData(provider, recordId)
        End Function

#Region "CatalogRecordInfo"

        ''' <summary>
        '''This form is for editing a correspondence code.
        ''' </summary>
        ''' <returns>The value returned will display in the Name column of the page where end users will view completed data forms.</returns>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' The trailing "2" is the only difference from the first form's catalog text. The
                ' description and record type are identical.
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
