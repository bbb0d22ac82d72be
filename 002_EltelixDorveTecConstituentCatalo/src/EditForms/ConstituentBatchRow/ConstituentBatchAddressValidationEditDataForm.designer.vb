Imports System.Activities

Namespace EditForms.ConstituentBatchRow
    <Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchAddressValidationEditDataForm"), _
     System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormDesigner)), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentBatchAddressValidationEditDataForm
        Inherits Workflow.CatalogActivities.EditForm(Of WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchAddressValidationEditDataFormData)

#Region " Arguments "

        ''' <summary>
        ''' Represents the country of the address.
        ''' </summary>
        Public Property ADDRESS_COUNTRYID As InArgument(Of Guid?)

        ''' <summary>
        ''' Represents the address.
        ''' </summary>
        Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)

        ''' <summary>
        ''' Represents the city.
        ''' </summary>
        Public Property ADDRESS_CITY As InArgument(Of String)

        ''' <summary>
        ''' Represents the state or province.
        ''' </summary>
        Public Property ADDRESS_STATEID As InArgument(Of Guid?)

        ''' <summary>
        ''' Represents the postal code.
        ''' </summary>
        Public Property ADDRESS_POSTCODE As InArgument(Of String)

        ''' <summary>
        ''' Represents the carrier route.
        ''' </summary>
        Public Property ADDRESS_CART As InArgument(Of String)

        ''' <summary>
        ''' Represents the delivery point code.
        ''' </summary>
        Public Property ADDRESS_DPC As InArgument(Of String)

        ''' <summary>
        ''' Represents the line of travel.
        ''' </summary>
        Public Property ADDRESS_LOT As InArgument(Of String)

        ''' <summary>
        ''' Represents the congressional district.
        ''' </summary>
        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)

        ''' <summary>
        ''' Represents the certification data of the address.
        ''' </summary>
        Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of Integer?)

        ''' <summary>
        ''' Represents the county of the address.
        ''' </summary>
        Public Property ADDRESS_COUNTYCODEID As InArgument(Of Guid?)

#End Region

        ''' <summary>
        ''' Populates the form data using values from the activity's arguments.
        ''' </summary>
        ''' <param name="context">The activity context.</param>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchAddressValidationEditDataFormData)
            If (Me.ADDRESS_COUNTRYID.Expression IsNot Nothing) Then
                fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
            End if
            If (Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing) Then
                fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
            End if
            If (Me.ADDRESS_CITY.Expression IsNot Nothing) Then
                fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
            End if
            If (Me.ADDRESS_STATEID.Expression IsNot Nothing) Then
                fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
            End if
            If (Me.ADDRESS_POSTCODE.Expression IsNot Nothing) Then
                fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
            End if
            If (Me.ADDRESS_CART.Expression IsNot Nothing) Then
                fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
            End if
            If (Me.ADDRESS_DPC.Expression IsNot Nothing) Then
                fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
            End if
            If (Me.ADDRESS_LOT.Expression IsNot Nothing) Then
                fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
            End if
            If (Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing) Then
                fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
            End if
            If (Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing) Then
                fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
            End If
            If (Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing) Then
                fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Performs logic to load data using the Eltelix.DorveTec.WebAPI to define the structure of the form data.
        ''' </summary>
        ''' <param name="context">The activity context.</param>
        ''' <returns>An instance of the form data class to model the input form.</returns>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, recordId As String) As WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchAddressValidationEditDataFormData
            Return WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchAddressValidationEditDataForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Returns the display-friendly name of the Catalog Item consumed by this activity.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Address Validation Edit Data Form"
            End Get
        End Property

        ''' <summary>
        ''' Returns the description of the Catalog Item consumed by this activity.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to retrieve and save data when validating addresses."
            End Get
        End Property

       ''' <summary>
       ''' Returns the record type that determines whether edit form data is loaded.
       ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property
    End Class
End Namespace
