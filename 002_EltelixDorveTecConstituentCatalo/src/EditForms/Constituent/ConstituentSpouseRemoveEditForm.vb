' Holds two activities for the constituent spouse remove edit form, a save activity and a load
' activity, both typed to ConstituentSpouseRemoveEditFormData. The load activity's
' ExecuteDataFormLoad hands the provider and record id to the web API client's LoadData and
' returns that data. The save activity adds only catalog metadata to what EditFormSave provides.
' Both return the same name, description and record type strings, and neither declares workflow
' arguments or overrides AssignValuesToFormData.
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent
    ''' <summary>
    ''' Although the file is named for the edit form, this first class is the save activity,
    ''' labelled with the (Save) suffix and bound to EditFormSaveDesigner.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(
        GetType(ActivityToolboxInfoAttribute),
         "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
       "ConstituentSpouseRemoveEditForm (Save)")>
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class ConstituentSpouseRemoveEditFormSave
        Inherits EditFormSave(Of ConstituentSpouseRemoveEditFormData)

#Region "Constituent Spouse Remove Edit Form"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Spouse Remove Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to remove a spouse."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
#End Region

    End Class
    ''' <summary>
    ''' The second class in the same namespace uses EditFormLoadDesigner, and its label ends in
    ''' (Load).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")>
    <ActivityToolboxInfo(
        GetType(ActivityToolboxInfoAttribute),
         "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png",
       "ConstituentSpouseRemoveEditForm (Load)")>
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class ConstituentSpouseRemoveEditFormLoad
        Inherits EditFormLoad(Of ConstituentSpouseRemoveEditFormData)

        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentSpouseRemoveEditFormData
            ' The Global path names the client class explicitly. recordId passes through
            ' unchanged, so an empty or Nothing id reaches LoadData as is.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentSpouseRemoveEditForm.LoadData(provider, recordId)
        End Function

#Region "Constituent Spouse Remove Edit Form"
        ''' <summary>
        ''' Same name string as the save activity above.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Spouse Remove Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to remove a spouse."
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
