' Exposes the save half of the data review address edit form as a workflow activity. Apart from
' the catalog spec strings it overrides nothing, so its behavior comes entirely from EditFormSave
' for the data type it is typed on.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Address
	
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewAddressEditDataForm (Save)"),  _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>  _
    Public NotInheritable Class ConstituentDataReviewAddressEditDataFormSave
        Inherits EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentDataReviewAddressEditDataFormData)
        
'<catalogspec>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' These strings are identical to those of the Load activity for the same form, so
                ' both activities report one catalog spec name, description and record type.
                Return "Constituent Data Review Address Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit an address, loading in data from an audit record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Address"
            End Get
        End Property
'</catalogspec>
      
    End Class
	
End Namespace
