Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.CorrespondenceCode
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CorrespondenceCodeEditForm (Load)")>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
    <System.ComponentModel.DesignerAttribute(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class CorrespondenceCodeEditFormLoad
        Inherits EditFormLoad(Of CorrespondenceCodeEditFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CorrespondenceCodeEditFormData

            ' Fully qualified because the sibling activity CorrespondenceCodeEditForm sits in this
            ' same namespace. An unqualified name would bind to that activity, not to the web API
            ' client class.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode.CorrespondenceCodeEditForm.LoadData(provider, recordId)
        End Function

#Region "CatalogRecordInfo"

        ''' <summary>
        '''This form is for editing a correspondence code.
        ''' </summary>
        ''' <returns>The value returned will display in the Name column of the page where end users will view completed data forms.</returns>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' Same catalog text as the Save and combined activities for this form.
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

#End Region

    End Class

End Namespace
