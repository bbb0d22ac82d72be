Namespace EditForms.ConstituentBatchRow
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchPrimaryBusinessAddressValidationEditDataForm (Assign Values)"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
 Public NotInheritable Class ConstituentBatchPrimaryBusinessAddressValidationEditDataFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData)
        
        Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK() As System.Activities.InArgument(Of String)
        
        Public Property PRIMARYBUSINESS_ADDRESS_CITY() As System.Activities.InArgument(Of String)
        
        Public Property PRIMARYBUSINESS_ADDRESS_STATEID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        
        Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE() As System.Activities.InArgument(Of String)
        
        Public Property PRIMARYBUSINESS_ADDRESS_CART() As System.Activities.InArgument(Of String)
        
        Public Property PRIMARYBUSINESS_ADDRESS_DPC() As System.Activities.InArgument(Of String)
        
        Public Property PRIMARYBUSINESS_ADDRESS_LOT() As System.Activities.InArgument(Of String)
        
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData)
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_CART.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
            End If
            
        End Sub
    End Class
End Namespace
