' Load-only activity for the constituent Social Security Number edit form. ExecuteDataFormLoad
' calls the web API client's LoadData with the provider and record id and returns the resulting
' form data directly, with no argument values applied. The description string returned below is
' the same text repeated in the edit and save activities for this form.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent
    ''' <summary>
    ''' The designer and toolbox attributes follow the same layout as the other Load activities,
    ''' with the (Load) suffix on the label.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")>
    <ActivityToolboxInfo(
        GetType(ActivityToolboxInfoAttribute),
         "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png",
       "ConstituentSocialSecurityNumberEditForm (Load)")>
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class ConstituentSocialSecurityNumberEditFormLoad
        Inherits EditFormLoad(Of ConstituentSocialSecurityNumberEditFormData)

        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentSocialSecurityNumberEditFormData
            ' There is no check on recordId here, so whatever string arrives goes to LoadData.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentSocialSecurityNumberEditForm.LoadData(provider, recordId)
        End Function

#Region "Constituent Social Security Number Edit Form"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Social Security Number Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This data form template allows editing of a constituent's Social Security Number (be sure to secure access to this form)."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
#End Region
    End Class
End Namespace
