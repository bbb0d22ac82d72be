' Defines a workflow activity that edits an address record. It loads the record's current values
' with the web API client's AddressEditForm.LoadData, then overwrites only the fields whose
' workflow arguments are bound. The two overridden methods are hooks of EditForm(Of
' AddressEditFormData), and that base class decides when they run. The three catalog properties
' return fixed strings that name and describe the form and give its record type.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities.Statements
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address

Namespace EditForms.Address
<CodeDom.Compiler.GeneratedCode("BBMetalWeb","2010.7.1.0")> _
<Designer(GetType(EditFormDesigner)), _
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressEditForm") > _
Public NotInheritable Class AddressEditForm
    Inherits EditForm(Of AddressEditFormData)

    ''' <summary>
    ''' Each argument is optional, and leaving one unbound keeps the loaded value for that field.
    ''' The nullable types let a bound argument still supply Nothing on purpose.
    ''' </summary>
    Public Property ADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property ADDRESSBLOCK As InArgument(Of String)
    Public Property CITY As InArgument(Of String)
    Public Property STATEID As InArgument(Of Guid?)
    Public Property POSTCODE As InArgument(Of String)
    Public Property COUNTRYID As InArgument(Of Guid?)
    Public Property CART As InArgument(Of String)
    Public Property DPC As InArgument(Of String)
    Public Property LOT As InArgument(Of String)
    Public Property STARTDATE As InArgument(Of MonthDay)
    Public Property ENDDATE As InArgument(Of MonthDay)
    Public Property PRIMARY As InArgument(Of Boolean?)
    Public Property DONOTMAIL As InArgument(Of Boolean?)
    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Boolean?)
    Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of Boolean?)

    ''' <summary>
    ''' Copies an argument only when its Expression is set, so an unbound argument never blanks a
    ''' loaded field with Nothing. For example, binding only CITY to "Leeds" changes fd.CITY while
    ''' POSTCODE, COUNTRYID and the rest keep the values returned by ExecuteDataFormLoad.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As AddressEditFormData)
        If ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
        If ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
        If CITY.Expression IsNot Nothing Then fd.CITY = CITY.Get(context)
        If STATEID.Expression IsNot Nothing Then fd.STATEID = STATEID.Get(context)
        If POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = POSTCODE.Get(context)
        If COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = COUNTRYID.Get(context)
        If CART.Expression IsNot Nothing Then fd.CART = CART.Get(context)
        If DPC.Expression IsNot Nothing Then fd.DPC = DPC.Get(context)
        If LOT.Expression IsNot Nothing Then fd.LOT = LOT.Get(context)
        ' The date arguments carry MonthDay values, not full dates, and are copied into fd
        ' unchanged.
        If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
        If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
        If PRIMARY.Expression IsNot Nothing Then fd.PRIMARY = PRIMARY.Get(context)
        If DONOTMAIL.Expression IsNot Nothing Then fd.DONOTMAIL = DONOTMAIL.Get(context)
        ' The flags for updating matching spouse and household addresses are passed through as
        ' given, with no check here.
        If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
        If UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
    End Sub

    ''' <summary>
    ''' Passes provider and recordId unchanged to the client's LoadData and returns its result as
    ''' is, with no check for Nothing.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As AddressEditFormData
        Dim fd As AddressEditFormData
        fd = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm.LoadData(provider, recordId)
        Return fd
    End Function

    ''' <summary>
    ''' The name, description and record type are constant strings, so every instance of the
    ''' activity reports the same values.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Address Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to edit an address."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Address"
        End Get
    End Property

End Class
End Namespace
