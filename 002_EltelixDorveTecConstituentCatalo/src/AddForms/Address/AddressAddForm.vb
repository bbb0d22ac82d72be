' Exposes the address add form as workflow activities. AddressAddFormAssignValues only overlays
' workflow argument values onto an AddressAddFormData instance that its base class hands it.
' AddressAddForm overlays the same fifteen arguments and also loads the form's starting data
' through the web API client for a given context record. Both classes follow one rule: a field is
' written only when its argument is bound to an expression, so an unbound argument leaves whatever
' the data object already held. The catalog spec properties tie the activity to the address form
' that is added under a constituent.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI


Namespace AddForms.Address

''' <summary>
''' Has no load or save step of its own. It only changes the form data object it is given, field by
''' field, from whichever arguments the workflow author bound.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AddressAddForm (Assign Values)")>
Public NotInheritable Class AddressAddFormAssignValues
Inherits FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address.AddressAddFormData)

    ''' <summary>
    ''' Each property matches the AddressAddFormData field of the same name and type. ID and flag
    ''' arguments are nullable, so a bound argument can clear a field as well as set it.
    ''' </summary>
    Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESSBLOCK As InArgument(Of String)
    Public Property CITY As InArgument(Of String)
    Public Property STATEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property POSTCODE As InArgument(Of String)
    Public Property COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
    Public Property CART As InArgument(Of String)
    Public Property LOT As InArgument(Of String)
    Public Property DPC As InArgument(Of String)
    Public Property STARTDATE As InArgument(Of MonthDay)
    Public Property ENDDATE As InArgument(Of MonthDay)
    Public Property PRIMARY As InArgument(Of System.Nullable(Of Boolean))
    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of Boolean))
    Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Tests Expression rather than the evaluated value. An argument bound to an expression that
    ''' yields Nothing still overwrites the field with Nothing, while an unbound argument skips the
    ''' field entirely. For example, binding only CITY and POSTCODE changes just those two fields
    ''' and leaves the other thirteen as they were on fd.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(
            ByVal context As CodeActivityContext,
            ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address.AddressAddFormData)

        If (Me.ADDRESSTYPECODEID.Expression IsNot Nothing) Then fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
        If (Me.ADDRESSBLOCK.Expression IsNot Nothing) Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
        If (Me.CITY.Expression IsNot Nothing) Then fd.CITY = Me.CITY.Get(context)
        If (Me.STATEID.Expression IsNot Nothing) Then fd.STATEID = Me.STATEID.Get(context)
        If (Me.POSTCODE.Expression IsNot Nothing) Then fd.POSTCODE = Me.POSTCODE.Get(context)
        If (Me.COUNTRYID.Expression IsNot Nothing) Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
        If (Me.DONOTMAIL.Expression IsNot Nothing) Then fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
        If (Me.CART.Expression IsNot Nothing) Then fd.CART = Me.CART.Get(context)
        If (Me.LOT.Expression IsNot Nothing) Then fd.LOT = Me.LOT.Get(context)
        If (Me.DPC.Expression IsNot Nothing) Then fd.DPC = Me.DPC.Get(context)
        If (Me.STARTDATE.Expression IsNot Nothing) Then fd.STARTDATE = Me.STARTDATE.Get(context)
        If (Me.ENDDATE.Expression IsNot Nothing) Then fd.ENDDATE = Me.ENDDATE.Get(context)
        If (Me.PRIMARY.Expression IsNot Nothing) Then fd.PRIMARY = Me.PRIMARY.Get(context)
        If (Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing) Then fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
        If (Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing) Then fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)

    End Sub
End Class

''' <summary>
''' Its arguments and assignment body repeat those of AddressAddFormAssignValues field for field. A
''' new form field has to be added in both classes to be settable from either activity.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressAddForm")>
<Designer(GetType(AddFormDesigner))>
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
Public NotInheritable Class AddressAddForm
Inherits AddForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address.AddressAddFormData)

    Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESSBLOCK As InArgument(Of String)
    Public Property CITY As InArgument(Of String)
    Public Property STATEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property POSTCODE As InArgument(Of String)
    Public Property COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
    Public Property CART As InArgument(Of String)
    Public Property LOT As InArgument(Of String)
    Public Property DPC As InArgument(Of String)
    Public Property STARTDATE As InArgument(Of MonthDay)
    Public Property ENDDATE As InArgument(Of MonthDay)
    Public Property PRIMARY As InArgument(Of System.Nullable(Of Boolean))
    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of Boolean))
    Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Uses the same bound-only overlay as AddressAddFormAssignValues. Any value already present on
    ''' fd, such as one from loading, survives unless its argument is bound.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(
            ByVal context As CodeActivityContext,
            ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address.AddressAddFormData)

        If (Me.ADDRESSTYPECODEID.Expression IsNot Nothing) Then fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
        If (Me.ADDRESSBLOCK.Expression IsNot Nothing) Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
        If (Me.CITY.Expression IsNot Nothing) Then fd.CITY = Me.CITY.Get(context)
        If (Me.STATEID.Expression IsNot Nothing) Then fd.STATEID = Me.STATEID.Get(context)
        If (Me.POSTCODE.Expression IsNot Nothing) Then fd.POSTCODE = Me.POSTCODE.Get(context)
        If (Me.COUNTRYID.Expression IsNot Nothing) Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
        If (Me.DONOTMAIL.Expression IsNot Nothing) Then fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
        If (Me.CART.Expression IsNot Nothing) Then fd.CART = Me.CART.Get(context)
        If (Me.LOT.Expression IsNot Nothing) Then fd.LOT = Me.LOT.Get(context)
        If (Me.DPC.Expression IsNot Nothing) Then fd.DPC = Me.DPC.Get(context)
        If (Me.STARTDATE.Expression IsNot Nothing) Then fd.STARTDATE = Me.STARTDATE.Get(context)
        If (Me.ENDDATE.Expression IsNot Nothing) Then fd.ENDDATE = Me.ENDDATE.Get(context)
        If (Me.PRIMARY.Expression IsNot Nothing) Then fd.PRIMARY = Me.PRIMARY.Get(context)
        If (Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing) Then fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
        If (Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing) Then fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)

    End Sub

    ''' <summary>
    ''' Fetches the form's initial data from the web service for the record identified by
    ''' contextRecordId. Per CatalogSpecContextRecordType, that record is a constituent.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(
            ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address.AddressAddFormData
        ' The name is fully qualified because, inside this class, a bare AddressAddForm would
        ' resolve to this activity rather than to the web API client class that owns LoadData.
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address.AddressAddForm.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' These four strings describe the target form: an Address record added in the context of a
    ''' Constituent record. They describe the same form that LoadData is called for above.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Address Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to add an address."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Address"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property
End Class

End Namespace
