' Workflow activity on EditFormLoad(Of InteractionEditForm3Data). It retrieves a record's
' Interaction Edit Form 3 data through the web API client and identifies the form with the same
' three CatalogSpec strings used by InteractionEditForm3. It has no input arguments and no
' assignment step.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction

Namespace EditForms.ConstituentInteraction

    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner)), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionEditForm3 (Load)"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class InteractionEditForm3Load
        Inherits EditFormLoad(Of InteractionEditForm3Data)

        ''' <summary>
        ''' Forwards provider and recordId to the static LoadData of the client's
        ''' InteractionEditForm3 and returns that data object directly. Context is not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction.InteractionEditForm3Data

            Dim fd As InteractionEditForm3Data = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction.InteractionEditForm3.LoadData(provider, recordId)

            Return fd
        End Function

        ''' <summary>
        ''' Fixed strings that match those of InteractionEditForm3 and InteractionEditForm3Save.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Edit Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit form for an interaction."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Interaction"
            End Get
        End Property
    End Class

End Namespace
